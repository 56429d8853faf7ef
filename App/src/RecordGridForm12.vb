' Shows the rows of the table named by the constructor's title in an editable grid and writes
' edits back to it as batches of SQL update statements. On load the form checks feature access,
' reads the table schema, sets column captions, editors and summaries, binds the data through
' MuatTampilan, and focuses the row matching the filter value. SimpanData collects the Id of every
' modified row and builds three kinds of statements into laScriptToExecute, then runs them as one
' batch and can reload the grid. FillItem copies the toolbar date into every row's expired_date,
' so those rows are written by the next save. Closing the form with pending edits asks whether to
' save first, unless llBerubah is set.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordGridForm12
    ''' <summary>
    ''' Lookup editor passed in by the caller; when present it is refreshed after the form closes so
    ''' it picks up edited values.
    ''' </summary>
    Private SearchLookupEdit1 As LookUpEdit
    ''' <summary>
    ''' Table name taken from the constructor's title; it is used both to read the schema and as the
    ''' target of every generated update statement.
    ''' </summary>
    Private MainDB As String
    ''' <summary>
    ''' Schema read on load; layout entries are set on it before GridHelper.ApplyColumnLayout
    ''' applies it to the view.
    ''' </summary>
    Private saQUR As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout; its count sizes the two blank default-value lists.
    ''' </summary>
    Private lacolumnname As List(Of String) = New List(Of String)
    Private CurrentValue As String
    Private FieldNameKey As String
    Private KeyValue As String
    ''' <summary>
    ''' Row key to focus after loading: "#" skips focusing, and any other value (default "-1") is
    ''' searched for in the FieldNameKey column.
    ''' </summary>
    Private FilterType As String
    Private lsQuerySelect As String
    Private lsQueryLoad As String
    Private lsQueryCriteria As String
    Private lsQueryOrder As String
    Private laColDefaultValue As List(Of String) = New List(Of String)
    Private laColumnDefaultValue As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Cleared on every reload and passed to the pending-changes check when the form closes.
    ''' </summary>
    Private laFieldKeyName As List(Of String) = New List(Of String)
    Private laltable As List(Of String) = New List(Of String)
    Private laFieldNameUpdate As List(Of String) = New List(Of String)
    Private repositoryItemLookupEdit1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private repositoryItemLookupEdit2 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private repositoryItemLookupEdit3 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private repositoryItemNumberEdit As RepositoryItemTextEdit
    ''' <summary>
    ''' Statement batch for one save; cleared at the start of each SimpanData call and filled in a
    ''' fixed order by the three builder methods.
    ''' </summary>
    Private laScriptToExecute As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Ids of the rows found modified, shared by the two builders that write a statement per Id.
    ''' </summary>
    Private laint As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' When True, FormClosing returns at once without the save prompt; it is set when access is
    ''' denied so that close is not interrupted.
    ''' </summary>
    Private llBerubah As Boolean = False

    ''' <summary>
    ''' asTitle becomes the table name and asKey the column used to find the FilterType row;
    ''' abShowID controls the find-panel toggle and abShowBarcode the auto-filter toggle, each shown
    ''' or hidden outright.
    ''' </summary>
    Public Sub New(ByVal asTitle As String, Optional ByVal asKey As String = "Id",
                   Optional ByVal asModuleTitle As String = "", Optional ByVal lsDefaultFilter As String = "-1",
                   Optional ByVal abShowID As Boolean = True, Optional ByVal abShowBarcode As Boolean = True,
                   Optional ByVal abEditable As Boolean = True,
                   Optional ByVal asLookupEdit1 As LookUpEdit = Nothing)
        InitializeComponent()
        MainDB = asTitle
        FieldNameKey = asKey
        If asModuleTitle.Length > 0 Then
            Me.Text = asModuleTitle
        End If
        SearchLookupEdit1 = asLookupEdit1

        FilterType = lsDefaultFilter
        If abShowID Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If abShowBarcode Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub CONFAddEditForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Window bounds are stored on every close, so RestoreFormBounds can reuse them on the next
        ' load.
        FormLauncher.SaveFormBounds(Me)
        If SearchLookupEdit1 IsNot Nothing Then
            GridHelper.RefreshLookUpValue(SearchLookupEdit1)
        End If
    End Sub

    Private Sub CONFAddEditForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        Try
            ' A close requested by the access check must not be held up by a save prompt.
            If llBerubah Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, laFieldKeyName) Then
                ' The dialog result is held as an Integer and compared against DialogResult
                ' values; No falls through and lets the form close, discarding edits.
                Dim lsPesan As Integer = XtraMessageBox.Show(TranslationModule.Translate(
                "Harap save data terlebih dahulu jika grid anda sedang diedit, apakah anda ingin save data ?"),
                                                 TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If lsPesan = DialogResult.Yes Then
                    ' Posting the open cell editor and validating the current row first means an
                    ' invalid row cancels the close instead of being lost.
                    DataGridView.CloseEditor()
                    If DataGridView.UpdateCurrentRow() Then
                        ' False skips the reload because the form is about to close; a failed save
                        ' keeps the form open.
                        If Not SimpanData(False) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf lsPesan = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets captions, widths and editability by field name and hides Id; a missing column throws
    ''' and silently skips every later setting.
    ''' </summary>
    Private Sub AturKolomGrid(ByVal view As GridView)
        Try
            DataGridView.Columns(CallerVerifier.GetString2(-1144124964)).Caption = "N O."
            DataGridView.Columns("packing_date").Caption = "Packing Date"
            DataGridView.Columns("Id").Visible = False
            DataGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            DataGridView.Columns("packing_date").Width = 200
            DataGridView.Columns("packing_date").OptionsColumn.AllowEdit = False
            DataGridView.Columns("expired_date").Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144148102)).Width = 80
            DataGridView.Columns("qty").Width = 80

            ' One two-decimal text editor is created and shared by two numeric columns; it must be
            ' added to the grid's repository before being assigned as a column editor.
            repositoryItemNumberEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, 2)
            DataGrid.RepositoryItems.Add(repositoryItemNumberEdit)
            DataGridView.Columns(CallerVerifier.GetString2(-1144148102)).ColumnEdit = repositoryItemNumberEdit
            DataGridView.Columns("qty").ColumnEdit = repositoryItemNumberEdit

        Catch
        End Try
    End Sub

    Private Sub frmAddEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The feature check takes the fixed number 181 and a string from
            ' CallerVerifier.GetString2; the same number is shown in the denial message.
            If MainMenuHelper.IsFeatureAllowed(181, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Tidak ada akses") & 181 & ", hubungi admin pada menu settings >> modul user" & AppHelper.AppInfo, TranslationModule.Translate("Informasi kurang"),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Set before Close so FormClosing skips its save prompt.
                llBerubah = True

                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 500, 600)
            saQUR = DataAccess2.GetTableSchema(MainDB)
            ' A schema without fields means the table name was not recognised, so the form closes
            ' before any query is built.
            If saQUR.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid rules name"),
                                    TranslationModule.Translate("Informasi kurang"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Default date for the fill action is today.
            DateEditItem.EditValue = AppHelper.GetTodayShortDate()
            ' Layout captions are set on the schema before GridHelper.ApplyColumnLayout runs
            ' further down, which applies them to the view.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), "N O.", saQUR)
            GridHelper.SetColumnLayoutValue("packing_date", "Packing Date", saQUR)
            GridHelper.SetColumnLayoutValue("expired_date", CallerVerifier.GetString2(-1144148038), saQUR)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148102), CallerVerifier.GetString2(-1144149300), saQUR)
            GridHelper.SetColumnLayoutValue("qty", CallerVerifier.GetString2(-1144149295), saQUR)
            GridHelper.RemoveColumnLayoutEntry(CallerVerifier.GetString2(-1144124964), saQUR)
            GridHelper.RemoveColumnLayoutEntry("packing_date", saQUR)

            lsQuerySelect = CallerVerifier.GetString2(-1144855371)
            lsQueryCriteria = String.Empty
            lsQueryOrder = "packing_date"
            ' The load query joins the select text, an empty criteria and ordering by
            ' packing_date; reloads reuse this stored text.
            lsQueryLoad = DataAccess.JoinNonEmpty(lsQuerySelect, lsQueryCriteria, lsQueryOrder)
            ' Data is bound before the calls below, which look grid columns up by field name.
            MuatTampilan()

            GridHelper.ApplyColumnLayout(DataGridView, saQUR, lacolumnname)
            laColDefaultValue = DataAccess.CreateBlankStrings(lacolumnname.Count)
            laColumnDefaultValue = DataAccess.CreateBlankStrings(lacolumnname.Count)
            DataGridView.OptionsView.ColumnAutoWidth = True
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144148102), 2)
            GridHelper.FormatNumericColumnDecimals(DataGridView, "qty", 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144148102), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, "qty", String.Empty, 2)
            ' Calling the toggle handlers with Nothing applies the current checked state of each
            ' bar item to the grid.
            cmdQuickFind_CheckedChanged(Nothing, Nothing)
            cmdfilter_CheckedChanged(Nothing, Nothing)
            AturKolomGrid(DataGridView)

            DataGrid.ForceInitialize()

            ' With the default "-1" the view is still searched for a row whose key equals "-1";
            ' only "#" skips the search.
            If FilterType <> "#" Then
                GridHelper.FocusRowByValue(DataGridView, FilterType, FieldNameKey)
            End If
        Catch ex As Exception
            ' Load errors are shown in a timed alert (10000) rather than closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form's captions are translated even after an error.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh table from lsQueryLoad, so unsaved edits in the grid are
    ''' dropped; errors are swallowed and the wait form is closed in every case.
    ''' </summary>
    Private Sub MuatTampilan()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            laFieldKeyName.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(lsQueryLoad, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles RefreshItem.ItemClick
        ' Reloads without asking, so unsaved edits are discarded.
        MuatTampilan()
    End Sub

    Private Sub cmdPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        ' Both the preview and print buttons open the print preview.
        DataGridView.ShowPrintPreview()
    End Sub

    Private Sub cmdQuickFind_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles FindPanelItem.CheckedChanged

        ' Allowing, pinning and showing the find panel together keeps it visible; the other branch
        ' reverses all three.
        If FindPanelItem.Checked Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    Private Sub cmdfilter_CheckedChanged(sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles AutoFilterItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Visits the data rows the view reports through DataRowCount and returns the Id of each row in
    ''' Modified state; added and unchanged rows are left out, and any error yields Nothing.
    ''' Example: with three rows where only the second was edited, the list holds that row's Id.
    ''' </summary>
    Private Function BacaBerubahPackNo() As List(Of Integer)
        Dim a As Integer
        Try
            Dim dr As DataRow
            Dim laResult As List(Of Integer) = New List(Of Integer)
            For a = 0 To DataGridView.DataRowCount - 1 Step 1

                dr = DataGridView.GetDataRow(a)

                If dr.RowState = DataRowState.Unchanged Then
                Else

                    If dr.RowState = DataRowState.Modified Then
                        laResult.Add(AppHelper.ToInt32Safe(DataGridView.GetRowCellValue(a, Me.DataGridView.Columns.ColumnByFieldName("Id"))))
                    End If
                End If
            Next

            Return laResult
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one statement per Id in laint that sets scan_out_terakhir_dokter to the database time;
    ''' for Ids 7 and 9 this gives two statements.
    ''' </summary>
    Private Sub BuatScriptRouteUpdate()
        Try
            For i As Integer = 0 To laint.Count - 1
                laScriptToExecute.Add("Update " & Me.MainDB &
                        " Set scan_out_terakhir_dokter = now() where Id = " & laint(i) & ";")
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds one statement per Id in laint that sets status to 2.
    ''' </summary>
    Private Sub BuatScriptScanOutPackRecord()
        Try
            For i As Integer = 0 To laint.Count - 1
                laScriptToExecute.Add("Update " & Me.MainDB & " Set status = 2 where Id = " & laint(i) & ";")
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For each modified row reads the Id, two decimal cells and the expired_date text, and appends
    ''' one update statement; returns False if any conversion throws, for example an empty decimal
    ''' cell.
    ''' </summary>
    Private Function BacaBerubah() As Boolean
        Dim a As Integer
        Try
            Dim dr As DataRow
            Dim ilKeyfValue As Integer
            Dim lcValue As Decimal
            Dim lcQty As Decimal
            Dim lsExpDate As String
            For a = 0 To DataGridView.DataRowCount - 1 Step 1

                dr = DataGridView.GetDataRow(a)

                If Not dr.RowState = DataRowState.Unchanged Then

                    If dr.RowState = DataRowState.Modified Then
                        ilKeyfValue = CInt(DataGridView.GetRowCellValue(a, DataGridView.Columns.ColumnByFieldName("Id")))

                        lcValue = CDec(DataGridView.GetRowCellValue(a, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148102))))

                        lcQty = CDec(DataGridView.GetRowCellValue(a, DataGridView.Columns.ColumnByFieldName("qty")))

                        lsExpDate = CStr(DataGridView.GetRowCellValue(a, DataGridView.Columns.ColumnByFieldName("expired_date")))

                        ' The date is reformatted by AppHelper.SwapDayMonthFormat and wrapped on
                        ' both sides by DataAccess.LogFolderName; decimals go through
                        ' NormalizeDecimalPoint, and the fragments between values come from
                        ' CallerVerifier.GetString2.
                        laScriptToExecute.Add("Update " & MainDB & " Set expired_date = " & DataAccess.LogFolderName &
                                    AppHelper.SwapDayMonthFormat(lsExpDate) & DataAccess.LogFolderName &
                                    CallerVerifier.GetString2(-1144154955) & AppHelper.NormalizeDecimalPoint(CStr(lcValue)) &
                                    CallerVerifier.GetString2(-1144682153) & AppHelper.NormalizeDecimalPoint(CStr(lcQty)) &
                                    " where Id = " & ilKeyfValue & ";")
                    End If
                End If
            Next
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles SaveItem.ItemClick
        ' Posting the active editor and validating the row first; a row that fails ValidateRow is
        ' not saved.
        DataGridView.CloseEditor()
        If DataGridView.UpdateCurrentRow() Then
            SimpanData(True)
        End If
    End Sub

    ''' <summary>Returns True when the scripts ran, so the changes are saved.</summary>
    Private Function SimpanData(ByVal abMuat As Boolean) As Boolean
        Try
            ' Disabled during the save to block a second click; Finally re-enables it.
            SaveItem.Enabled = False
            laScriptToExecute.Clear()
            laint.Clear()
            ' Statements are built in order: timestamp updates, value updates, then status
            ' updates, so two modified rows give six statements.
            laint = BacaBerubahPackNo()

            BuatScriptRouteUpdate()
            ' A failed value build leaves the function returning False without running anything.
            If Not BacaBerubah() Then Exit Function
            BuatScriptScanOutPackRecord()

            ' Only a successful batch run sets the result to True; with abMuat the grid then
            ' reloads.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, laScriptToExecute, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True,
                                   String.Empty) Then
                SimpanData = True

                If abMuat Then
                    MuatTampilan()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Function

    Private Sub ViewDataPackGrid_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) _
        Handles DataGridView.InvalidRowException
        ' The grid shows no message of its own for an invalid row; the row stays unposted.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub ViewDataPackGrid_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) _
        Handles DataGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Each call receives e, so any empty required column can mark the row invalid and
            ' block the save.
            GridHelper.ValidateColumnNotEmpty(view, "expired_date", e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144148102), e, True)
            GridHelper.ValidateColumnNotEmpty(view, "qty", e, True)
        Catch
        End Try
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SaveMenuItem.Click
        ' Menu save shares the toolbar path, including the editor post and row validation.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles SelectAllMenuItem.Click
        DataGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DataGridView.AddNewRow()
    End Sub

    Private Sub cmdAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) _
        Handles DataGridView.InitNewRow
    End Sub

    Private Sub CONFAddEditForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then
            ' F6 runs the same save path as the toolbar button.
            SaveItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub FillItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles FillItem.ItemClick
        Try
            Dim lsPesan As DialogResult = XtraMessageBox.Show(
            TranslationModule.Translate("Apakah anda ingin delete data pack ini beserta data di resep dokter ?"),
            TranslationModule.Translate(CallerVerifier.GetString2(-1144681898)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
            MessageBoxDefaultButton.Button2)
            ' Only Yes runs the fill; No and Cancel do nothing.
            If lsPesan = Windows.Forms.DialogResult.Yes Then
                IsiMasaBerlaku()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the toolbar date into expired_date for every data row, turning those rows into
    ''' modified rows that the next save writes.
    ''' </summary>
    Private Sub IsiMasaBerlaku()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colExpiredDate As DevExpress.XtraGrid.Columns.GridColumn =
              DataGridView.Columns.ColumnByFieldName("expired_date")

            ' Batching the cell writes between BeginUpdate and EndUpdate avoids a repaint per row;
            ' Finally always ends the update and closes the wait form.
            DataGrid.BeginUpdate()

            For i As Integer = 0 To DataGridView.DataRowCount - 1 Step 1
                DataGridView.SetRowCellValue(i, colExpiredDate, DateEditItem.EditValue)
            Next
        Catch
        Finally
            DataGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub LookUpMenuItem_Click(sender As Object, e As EventArgs) _
        Handles LookUpMenuItem.Click
        ' Menu action reuses the double-click handler with no sender.
        OpenToDetail_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub OpenToDetail_DoubleClick(sender As Object, e As EventArgs) _
        Handles DataGridView.DoubleClick
        Try
            ' Opens the detail editor for the focused row's Id; with no row focused the conversion
            ' throws and the error is swallowed.
            FormLauncher.OpenLookUpEditGrid(Me, CInt(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle,
                                                                       DataGridView.Columns("Id"))), DataGrid, String.Empty,
                                  Nothing, False, Nothing, DataGridView, Nothing, "Id")
        Catch
        End Try
    End Sub
End Class
