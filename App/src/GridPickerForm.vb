' A maintenance grid over a single database table, named "service_" plus the mid string, whose
' columns are described by a schema fetched at load time. On load it checks a feature permission,
' reads the schema, labels the kode, nama and brosur columns, fills the grid and records the
' starting row count. Edits stay in the grid until SaveRows hands every change and deletion to
' GridHelper. A successful save sets _withmaster, so when the form closes it refreshes any lookup
' editor passed to the constructor. Bulk menu commands run UPDATE statements on brosur_wisata
' directly and then reload the grid.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridPickerForm

    ''' <summary>
    ''' Forms the table name "service_" &amp; mid and is the key passed to GetTableSchema and the
    ''' save routine.
    ''' </summary>
    Dim mid As String = "-1144214960"

    ''' <summary>
    ''' Schema for the table; if Fields comes back Nothing, loading stops and the form closes.
    ''' </summary>
    Dim _itemx As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    ''' <summary>
    ''' Handed to ApplyColumnLayout and read for its count right after, then passed to every save.
    ''' </summary>
    Dim lfield As New List(Of String)

    Dim _ltype_detail As New List(Of String)
    Dim _ltype_section As New List(Of String)

    ''' <summary>
    ''' Emptied on every reload and shared with the GridHelper calls that check pending changes,
    ''' delete rows and save.
    ''' </summary>
    Dim lnew As New List(Of String)

    ''' <summary>
    ''' Row count after the first load. FormClosed compares it with the current count to decide
    ''' whether rows were added.
    ''' </summary>
    Dim _llvalueo As Integer = 0
    ''' <summary>
    ''' Set only after a successful save. FormClosed refreshes the caller's lookup editors only when
    ''' this is True.
    ''' </summary>
    Dim _withmaster As Boolean = False
    ''' <summary>
    ''' Set when load rejects the form, so FormClosing closes without asking about unsaved changes.
    ''' </summary>
    Dim f_closed As Boolean = False

    ''' <summary>
    ''' Key column name, "Id" by default, used for deletion, saving, row focusing and the MAX query
    ''' on close.
    ''' </summary>
    Dim muidkey_f As String

    ''' <summary>
    ''' Key value of the row to focus after loading; "-1" means no row is focused.
    ''' </summary>
    Dim muidkey_v As String

    Dim mlfkey As String

    Private mdtb As String

    Dim dt1_f As String

    Dim mlwhere, morder_bycol As String

    Dim _ILookUpEdit1 As LookUpEdit
    Dim _IRepositoryItemLookUpEdit As RepositoryItemLookUpEdit

    ''' <summary>
    ''' lc_field names the key column, and ltext_parent replaces the caption only when it is
    ''' non-empty. addvisible shows or hides the find-panel bar item, and hapusvisible does the same
    ''' for the auto-filter item.
    ''' </summary>
    Public Sub New(Optional lc_field As String = "Id",
                       Optional ltext_parent As String = "",
                       Optional lc_fkey As String = "", Optional didparent As String = "-1",
                       Optional addvisible As Boolean = True, Optional hapusvisible As Boolean = True,
                       Optional importvisible As Boolean = True,
                       Optional ILookUpEdit1 As LookUpEdit = Nothing,
       Optional IRepositoryItemLookUpEdit As RepositoryItemLookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        muidkey_f = lc_field

        If ltext_parent.Length > 0 Then Me.Text = ltext_parent
        _ILookUpEdit1 = ILookUpEdit1
        _IRepositoryItemLookUpEdit = IRepositoryItemLookUpEdit

        muidkey_v = didparent
        mlfkey = lc_fkey

        If addvisible Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If hapusvisible Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Window bounds are saved on every close. Lookup refresh happens only after at least one
    ''' successful save.
    ''' </summary>
    Private Sub GridPickerForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _withmaster Then
            If _ILookUpEdit1 IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_ILookUpEdit1)
                ' If the lookup's current value fails validation and the grid now has more rows
                ' than at load, the lookup gets the table's largest key. For example, with 5 rows
                ' at load and 6 now, it picks MAX(Id).
                If Not GridHelper.ValidateLookUpEdit(_ILookUpEdit1, String.Empty, False, False) And DataView.DataRowCount > _llvalueo Then _ILookUpEdit1.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & muidkey_f & ") FROM service_" & mid)
            End If
            ' A repository lookup is re-initialised whenever one was supplied, whatever the
            ' validation result.
            If _IRepositoryItemLookUpEdit IsNot Nothing Then GridHelper.InitLookUpRepository(_IRepositoryItemLookUpEdit)
        End If
    End Sub

    Private Sub GridPickerForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If f_closed Then Exit Sub
            ' A Yes answer commits the open editor and saves without reloading the grid, since the
            ' form is closing. Cancel keeps the form open, and No closes it and discards the
            ' changes.
            If GridHelper.HasPendingChangesOrDeletions(DataView, lnew) Then
                Dim hasilKonfirmasi As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("simpan perubahan data?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If hasilKonfirmasi = Windows.Forms.DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' If the current row fails ValidateRow or the save fails, the form stays open.
                    If DataView.UpdateCurrentRow() Then SaveRows(False) Else e.Cancel = True
                    ' If anything is still pending after the save attempt, the close is cancelled
                    ' so no edits are lost silently.
                    If GridHelper.HasPendingChangesOrDeletions(DataView, lnew) Then e.Cancel = True
                ElseIf hasilKonfirmasi = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All four settings share one Try, so a missing column skips every width set after it.
    ''' </summary>
    Private Sub SetupColumns(view As GridView)
        Try
            DataView.Columns("Id").Visible = False
            DataView.Columns("kode").Width = 100
            DataView.Columns("nama").Width = 240
            DataView.Columns("brosur").Width = 90
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ApplyEditPermissions(editable As Boolean)
        Try
            ' No change is made unless the main menu is configured. After that, nama and brosur
            ' become editable only when their own feature flag also allows it.
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ToggleColumnEditable(DataView, "nama", editable, MainMenuHelper.FeatureElevenEnabled)
            AppHelper.ToggleColumnEditable(DataView, "brosur", editable, MainMenuHelper.FeatureTwelveEnabled)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridPickerForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' A failed permission check shows the warning with feature number 1 and closes the
            ' form, with f_closed suppressing the save prompt.
            If Not MainMenuHelper.IsFeatureAllowed(1, "brosur_wisata") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("data tidak cocok untuk bagian ini, tidak ada harga") & 1 & ", " & AppHelper.AppInfo, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                f_closed = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 560, 700)
            '//header
            _itemx = DataAccess2.GetTableSchema(mid)

            If _itemx.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("data tidak cocok untuk bagian ini, tidak ada harga"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("kode", "Kode", _itemx)
            GridHelper.SetColumnLayoutValue("nama", "Nama", _itemx)
            GridHelper.SetColumnLayoutValue("brosur", "Brosur", _itemx)

            mdtb = "service_" & mid

            mlwhere = String.Empty

            morder_bycol = "Id"

            ' Builds the query text that ListData passes to FillDataTable, with an empty filter
            ' and sorted by Id.
            dt1_f = DataAccess.JoinNonEmpty(mdtb, mlwhere, morder_bycol)

            ListData()

            ' Taken right after the first fill, before any user edits, so it serves as the
            ' baseline for FormClosed.
            _llvalueo = DataView.DataRowCount

            GridHelper.ApplyColumnLayout(DataView, _itemx, lfield)

            ' Both lists get one blank entry per field. _ltype_detail is later passed to
            ' SaveModifiedGridRows.
            _ltype_detail = DataAccess.CreateBlankStrings(lfield.Count)
            _ltype_section = DataAccess.CreateBlankStrings(lfield.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' Calling both handlers with Nothing applies the bar items' initial checked state to
            ' the find panel and auto-filter row.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupColumns(Me.DataView)

            ' The grid is initialised before FocusRowByValue so the target row exists in the view.
            Me.DataGrid.ForceInitialize()

            If muidkey_v <> "-1" Then GridHelper.FocusRowByValue(DataView, muidkey_v, muidkey_f)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Edit permissions and translation run even when loading failed part way through.
            ApplyEditPermissions(MainMenuHelper.IsConfigured)
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)
        End Try

    End Sub

    Private Sub ListData()

        Try

            ' The wait form is always closed in Finally. A failed fetch is swallowed and leaves
            ' the previous data source in place.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            lnew.Clear()

            '//db
            DataGrid.DataSource = DataAccess2.FillDataTable(dt1_f, "Table1")

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' The row handle is a position in the view, so after the reload focus returns to the
            ' same position. With the Id ordering unchanged, that is normally the same record.
            Dim _row As Integer = DataView.FocusedRowHandle
            ListData()
            DataView.FocusedRowHandle = _row
            DataView.MakeRowVisible(DataView.FocusedRowHandle)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim hasilKonfirmasi As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("konfirmasi hapus"), TranslationModule.Translate("Pesan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If hasilKonfirmasi <> Windows.Forms.DialogResult.Yes Then Exit Sub

            ' Only grid rows are removed here, with their keys collected for the next save.
            ' Nothing reaches the database until SaveRows runs.
            GridHelper.CollectAndDeleteSelectedRows(DataView, lnew, muidkey_f)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Both the print and the print-preview commands open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' Setting AllowFindPanel and AlwaysVisible together keeps the panel from being closed
        ' apart from this toggle.
        If FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor pushes the in-place edit into the row. UpdateCurrentRow then runs
        ' DataView_ValidateRow, and a False result means the save is skipped.
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then
            SaveRows(True)
        End If
    End Sub

    Private Sub SaveRows(refresh As Boolean)
        Try
            ' The save button is disabled while saving so it can't be triggered twice, and Finally
            ' turns it back on even after an error.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, mid, mdtb, muidkey_f, _itemx, lfield, _ltype_detail, lnew, Nothing, Nothing, False) Then
                _withmaster = True
                If refresh Then RefreshItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses DevExpress's own error dialog for invalid rows. The row stays
        ' invalid, so UpdateCurrentRow returns False and callers skip the save.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim lview As GridView = CType(sender, GridView)
            ' A row must have both nama and kode before it can leave validation.
            GridHelper.ValidateColumnNotEmpty(lview, "nama", e, True)
            GridHelper.ValidateColumnNotEmpty(lview, "kode", e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key follows the same confirm-then-delete path as the toolbar Delete button.
        If e.KeyCode = Keys.Delete Then
            Dim hasilKonfirmasi As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("konfirmasi hapus"), TranslationModule.Translate("Pesan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If hasilKonfirmasi <> Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(DataView, lnew, muidkey_f)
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

    Private Sub GridPickerForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F6 saves and F7 deletes, through the same handlers as the toolbar.
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DataView_DoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        ' A new row that has not been saved has a DBNull Id, so no lookup opens for it.
        If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Id")) IsNot DBNull.Value Then _
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Id"))), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, "Id", Nothing)
    End Sub

    Private Sub LookupMenuItem_Click(sender As Object, e As EventArgs) Handles LookupMenuItem.Click
        ' The menu command reuses the double-click handler, which reads only the focused row.
        DataView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Empties brosur in each selected row between BeginUpdate and EndUpdate so the grid repaints
    ''' once. The changes stay in the grid until saved.
    ''' </summary>
    Private Sub ClearColumnValues()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim col As GridColumn = DataView.Columns("brosur")
            DataGrid.BeginUpdate()
            For Each rowHandle As Integer In DataView.GetSelectedRows()
                DataView.SetRowCellValue(rowHandle, col, String.Empty)
            Next
        Catch ex As Exception
        Finally
            DataGrid.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ClearColumnMenuItem_Click(sender As Object, e As EventArgs) Handles ClearColumnMenuItem.Click
        ClearColumnValues()
    End Sub

    Private Sub ApplyMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyMenuItem.Click
        UpdateFlags(True, False)
    End Sub

    Private Sub RemoveMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveMenuItem.Click
        UpdateFlags(False, False)
    End Sub

    Private Sub ApplyAllMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyAllMenuItem.Click
        UpdateFlags(True, True)
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' Applies only when the focused column's Tag holds an Integer. Its absolute value
            ' becomes the editor's maximum length, so a Tag of -50 limits input to 50 characters.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim item As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                item.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("err xls, " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RemoveAllMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveAllMenuItem.Click
        UpdateFlags(False, True)
    End Sub

    ''' <summary>
    ''' Both modes update every row whose Id is greater than zero. allRows only chooses which
    ''' columns receive flag, which is "1" when enabling and "0" otherwise.
    ''' </summary>
    Private Sub UpdateFlags(enable As Boolean, allRows As Boolean)
        Try
            Dim hasilKonfirmasi As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("lanjutkan proses update data?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If hasilKonfirmasi <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Dim flag As String = String.Empty
            If enable Then flag = "1" Else flag = "0"
            If allRows Then
                ' In the IsDirty branch the IIf prefix is always "dbo." and the statement runs on
                ' DataAccess.Connection. In the other branch the prefix is empty and the statement
                ' runs through DataAccess2.
                If DataAccess.IsDirty Then
                    DataAccess.ExecuteNonQueryReport("UPDATE " & IIf(DataAccess.IsDirty, "dbo.", "") & "brosur_wisata SET tampil_semua = " & flag & ", aktif_semua = " & flag & " WHERE Id > 0", DataAccess.Connection, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus("UPDATE " & IIf(DataAccess.IsDirty, "dbo.", "") & "brosur_wisata SET tampil = " & flag & ", tampil_semua = " & flag & ", aktif_semua = " & flag & " WHERE Id > 0;", 30, True, False, True)
                End If
            Else
                If DataAccess.IsDirty Then
                    DataAccess.ExecuteNonQueryReport("UPDATE " & IIf(DataAccess.IsDirty, "dbo.", "") & "brosur_wisata SET tampil = " & flag & ", aktif = " & flag & " WHERE Id > 0", DataAccess.Connection, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus("UPDATE " & IIf(DataAccess.IsDirty, "dbo.", "") & "brosur_wisata SET tampil = " & flag & ", aktif = " & flag & ", aktif_semua = " & flag & " WHERE Id > 0;", 30, True, False, True)
                End If
            End If
            ' Reloads the grid so the updated flags appear, keeping the focused position.
            RefreshItem_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
