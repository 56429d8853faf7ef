' Shows the rows of one table in an editable grid where the user adds, edits, deletes and saves
' rows, then passes a refreshed value back to the caller's lookup editors when the form closes.
' Load reads the table schema into form_array_keys, builds the field list from "Prices_" plus the
' table name, fills the grid, applies the column layout and toolbar states, and can focus a row by
' key. Saving goes through InsertUpdate_after_Close, which sets sukses_simpan. The FormClosed
' handler uses that flag and the row count taken after the first load to decide how to update the
' lookup. While shown, the form registers itself with ServiceRegistry, and its public members
' expose the grid view or reload it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class LookUpGridForm

#Region " Variables "

    Private UserTextLookUpEdit As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Stays "-1" unless the constructor gets a non-empty table name; it feeds the schema read, the
    ''' processing id and the MAX query run on close.
    ''' </summary>
    Private nama_tabel As String = "-1"

    ''' <summary>
    ''' Replaced at load by GetTableSchema; when its Fields list is Nothing, load reports an error
    ''' and closes the form.
    ''' </summary>
    Private form_array_keys As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()

    ''' <summary>
    ''' Passed to ApplyColumnLayout, and its Count afterwards sets the size of form_combo_array_keys
    ''' and form_fields_alias.
    ''' </summary>
    Private form_fields As List(Of String) = New List(Of String)

    Private kolomDxLookUpEdit2 As String

    Private primarykey As String

    Private nama_tabel_awal As String

    Private nama_kolom As String

    Private kolomDxLookUpEdit1 As String

    ''' <summary>
    ''' Set at load to "Prices_" followed by the table name; it heads the field list and is also
    ''' passed to the save helper.
    ''' </summary>
    Private lokasi_prosesid As String

    ''' <summary>
    ''' The field list that PopulateDataGrid passes to FillDataTable.
    ''' </summary>
    Private daftar_field As String

    Private combo_fields As String

    Private combo_fields_alias As String

    Private form_combo_array_keys As List(Of String) = New List(Of String)

    Private form_fields_alias As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Cleared on every reload and shared with the pending-change check, the delete helper and the
    ''' save helper.
    ''' </summary>
    Private gridView1_cantNull As List(Of String) = New List(Of String)

    Private gridView1_combokeys As List(Of String) = New List(Of String)

    Private gridView1_save As List(Of String) = New List(Of String)

    Private UserTextLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count taken right after the first fill; on close, a larger count shows that rows were
    ''' added in this session.
    ''' </summary>
    Private jumlah_data_grid1_before As Integer = 0

    ''' <summary>
    ''' Set only after a save succeeds; when False, closing leaves the caller's lookup editors
    ''' untouched.
    ''' </summary>
    Private sukses_simpan As Boolean = False

    ''' <summary>
    ''' Set when the feature check fails, so FormClosing skips the save prompt for a form that never
    ''' loaded data.
    ''' </summary>
    Private semua_dibatalkan As Boolean = False

#End Region

    ''' <summary>
    ''' primarykeyp defaults to "Id" and is used in delete, save, row focus and the close-time MAX
    ''' query; kce_idp "-1" means no row is focused at load.
    ''' </summary>
    Public Sub New(Optional ByVal primarykeyp As String = "Id", Optional ByVal namaformp As String = "", Optional ByVal namatabelp As String = "", Optional ByVal kce_idp As String = "-1", Optional ByVal addRecc As Boolean = True, Optional ByVal addRows As Boolean = True, Optional ByVal saveRecc As Boolean = True, Optional ByVal UserTextLookUpEdit1 As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal UserTextLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.primarykey = primarykeyp
        If namaformp.Length > 0 Then Me.Text = namaformp
        Me.UserTextLookUpEdit = UserTextLookUpEdit1
        Me.UserTextLookUpEdit2 = UserTextLookUpEdit2
        Me.kolomDxLookUpEdit1 = kce_idp
        Me.nama_tabel_awal = namatabelp
        If namatabelp.Length > 0 Then Me.nama_tabel = namatabelp
        ' addRecc decides whether the find-panel toggle is shown, and addRows decides whether the
        ' auto-filter toggle is shown.
        If addRecc Then Me.excel_xlsx.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.excel_xlsx.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If addRows Then Me.BarCheckItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else Me.BarCheckItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

#Region " Form Load "

    Private Sub LookUpGridForm_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)

        ' Nothing is pushed back to the caller unless at least one save succeeded.
        If sukses_simpan Then
            If Not Me.UserTextLookUpEdit Is Nothing Then
                GridHelper.RefreshLookUpValue(Me.UserTextLookUpEdit)
                ' The lookup is refreshed first; if it then fails validation and rows were added
                ' (for example 5 rows at load and 6 now), it gets the table's largest key. With
                ' And, both conditions are always evaluated.
                If Not GridHelper.ValidateLookUpEdit(Me.UserTextLookUpEdit, String.Empty, False, False) And Me.GridView1.DataRowCount > Me.jumlah_data_grid1_before Then Me.UserTextLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & Me.primarykey & ") FROM " & Me.nama_tabel)
            End If
            ' The grid-cell lookup repository is set up again so it picks up the saved rows.
            If Not Me.UserTextLookUpEdit2 Is Nothing Then GridHelper.InitLookUpRepository(Me.UserTextLookUpEdit2)
        End If

    End Sub

    Private Sub LookUpGridForm_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' A form cancelled by the feature check closes at once without any prompt.
            If Me.semua_dibatalkan Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView1, Me.gridView1_cantNull) Then
                ' Yes saves, No discards the edits, and Cancel keeps the form open; the default
                ' button is No.
                Dim sure As Integer = XtraMessageBox.Show(TranslationModule.Translate("Data Telah Diganti, Apakah Anda ingin menyimpannya ?"), TranslationModule.Translate("Hati - Hati"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If sure = vbYes Then
                    Me.GridView1.CloseEditor()
                    ' CloseEditor commits the value being typed; if the row can't be posted,
                    ' closing is cancelled. The save skips the reload because the form is about to
                    ' close.
                    If Me.GridView1.UpdateCurrentRow Then Me.InsertUpdate_after_Close(False) Else e.Cancel = True
                    ' Changes that are still pending after the save also keep the form open.
                    If GridHelper.HasPendingChangesOrDeletions(Me.GridView1, Me.gridView1_cantNull) Then e.Cancel = True
                ElseIf sure = vbCancel Then
                    e.Cancel = True
                End If
            End If
        Catch : End Try
    End Sub

    Private Sub addsuprise()
        Try
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Hides the batchproses column and sets fixed widths. A missing column raises an error that is
    ''' swallowed, so the widths after it are skipped.
    ''' </summary>
    Private Sub addsuprise(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.GridView1.Columns("batchproses").Visible = False
            Me.GridView1.Columns("Menu").Width = 380
            Me.GridView1.Columns("Persentasi").Width = 90
            Me.GridView1.Columns("Proses").Width = 90
        Catch : End Try
    End Sub

    Private Sub LookUpGridForm_Load(ss As Object, ee As EventArgs) Handles Me.Load
        Try
            ' When the feature isn't allowed, the splash is closed, a message is shown and the
            ' form is closed with the save prompt turned off.
            If Not MainMenuHelper.IsFeatureAllowed(237, "237 -Master Prices") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Tidak bisa akses, Pastikan paket ini berlangganan untuk bisa mengakses Menu ini." & vbNewLine & vbNewLine & "Nomor Paket : ") & CStr(237) & " -Master Prices" & vbNewLine & vbNewLine & "Jika ingin berlangganan, Tekan Tombol Bantuan pada halaman utama" & vbNewLine & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.semua_dibatalkan = True
                Me.Close()
            End If
            ' 700 and 820 are the sizes used when no bounds have been saved.
            FormLauncher.RestoreFormBounds(Me, 700, 820)
            Me.form_array_keys = DataAccess2.GetTableSchema(Me.nama_tabel)
            If Me.form_array_keys.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Tabel yang dipilih tidak memiliki primary key"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Layout values for the three visible columns go into form_array_keys before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("Menu", "Proses", Me.form_array_keys)
            GridHelper.SetColumnLayoutValue("Persentasi", "Persentasi", Me.form_array_keys)
            GridHelper.SetColumnLayoutValue("Proses", "Proses", Me.form_array_keys)

            lokasi_prosesid = "Prices_" + Me.nama_tabel
            combo_fields = String.Empty
            combo_fields_alias = "batchproses"

            ' Joins the processing id, the empty combo string and the alias into the field list
            ' that FillDataTable reads.
            daftar_field = DataAccess.JoinNonEmpty(lokasi_prosesid, combo_fields, combo_fields_alias)

            PopulateDataGrid()

            ' ForceInitialize makes DataRowCount reflect the loaded rows before the baseline is
            ' taken.
            Me.GridControl1.ForceInitialize()
            jumlah_data_grid1_before = Me.GridView1.DataRowCount
            GridHelper.ApplyColumnLayout(Me.GridView1, Me.form_array_keys, Me.form_fields)
            Me.form_combo_array_keys = DataAccess.CreateBlankStrings(Me.form_fields.Count)
            Me.form_fields_alias = DataAccess.CreateBlankStrings(Me.form_fields.Count)
            Me.GridView1.OptionsView.ColumnAutoWidth = True
            ' The toggle handlers are called directly so the grid matches the toggles' initial
            ' checked states.
            CariButtonItem_checkbar_ItemClick(Nothing, Nothing)
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            addsuprise()
            addsuprise(Me.GridView1)
            Me.GridControl1.ForceInitialize()
            ' Focuses the row whose primary key equals the value passed to the constructor.
            If Not Me.kolomDxLookUpEdit1 = "-1" Then GridHelper.FocusRowByValue(Me.GridView1, Me.kolomDxLookUpEdit1, Me.primarykey)
        Catch ex As Exception
            ' Any load error is shown as a timed alert with a duration of 10000, and the form
            ' stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so captions are translated even when load fails.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

#End Region

#Region " Bar Buttons "

    ''' <summary>
    ''' Shows a wait form, clears the required-field list and rebinds the grid. An error is
    ''' swallowed and leaves the previous data source in place, and the wait form always closes.
    ''' </summary>
    Public Sub PopulateDataGrid()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.gridView1_cantNull.Clear()
            Me.GridControl1.DataSource = DataAccess2.FillDataTable(Me.daftar_field, "Proses")
        Catch : Finally : SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        PopulateDataGrid()
    End Sub

    Private Sub ket_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ket.ItemClick
        Try
            ' Only Yes deletes; both No and Cancel leave the rows unchanged.
            If XtraMessageBox.Show(TranslationModule.Translate("Menghapus semua data yang telah dicentang ?"), TranslationModule.Translate("Hati - Hati"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then GridHelper.CollectAndDeleteSelectedRows(Me.GridView1, Me.gridView1_cantNull, Me.primarykey)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Both bar items open the grid's print preview.
    ''' </summary>
    Private Sub Export_button_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles pdf.ItemClick, bar_tambah.ItemClick
        Me.GridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Runs on excel_xlsx.CheckedChanged and turns the find panel on or off with the check state.
    ''' </summary>
    Private Sub CariButtonItem_checkbar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles excel_xlsx.CheckedChanged
        If Me.excel_xlsx.Checked Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True
            Me.GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False
            Me.GridView1.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' The auto-filter row follows the BarCheckItem1 check state.
    ''' </summary>
    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        Me.GridView1.OptionsView.ShowAutoFilterRow = Me.BarCheckItem1.Checked
    End Sub

    Private Sub Save_bar_ItemClick_main_By_one(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Me.GridView1.CloseEditor()
        ' Saves only if the edited row posts, so a row that fails ValidateRow is never sent to the
        ' save helper.
        If Me.GridView1.UpdateCurrentRow Then Me.InsertUpdate_after_Close()
    End Sub

    ''' <summary>
    ''' populatelagi is False when saving during close, because reloading a closing form serves no
    ''' purpose.
    ''' </summary>
    Private Sub InsertUpdate_after_Close(Optional ByVal populatelagi As Boolean = True)
        Try
            ' The save button is disabled while saving so it can't be clicked twice, and Finally
            ' re-enables it even after an error.
            Me.BarButtonItem2.Enabled = False
            ' Receives the table, processing id, key, schema, fields and required-field list; only
            ' a True result marks the session as saved.
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView1, Me.nama_tabel, Me.lokasi_prosesid, Me.primarykey, Me.form_array_keys, Me.form_fields, Me.form_combo_array_keys, Me.gridView1_cantNull, Nothing, Nothing, False) Then
                Me.sukses_simpan = True
                If populatelagi Then PopulateDataGrid()
            End If
        Catch : Finally : Me.BarButtonItem2.Enabled = True : End Try
    End Sub

#End Region

#Region " DataGrid Events "

    Private Sub gridView1_changes_values(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' Suppresses the default error dialog, so a row that fails validation stays unposted
        ' without a message box.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Menu, Persentasi and Proses must each be filled before a row can be posted.
            GridHelper.ValidateColumnNotEmpty(view, "Menu", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Persentasi", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Proses", e, True)
        Catch : End Try
    End Sub

    Private Sub gridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        ' The Delete key asks the same question as the delete button.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Menghapus semua data yang telah dicentang ?"), TranslationModule.Translate("Hati - Hati"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then GridHelper.CollectAndDeleteSelectedRows(Me.GridView1, Me.gridView1_cantNull, Me.primarykey)
        End If
    End Sub

#End Region

#Region " Ckicked Popup Menu "

    Private Sub SaveRowFromMenu(ByVal sender As Object, ByVal e As System.EventArgs) Handles HapusRecyleToolStripMenuItem.Click
        Save_bar_ItemClick_main_By_one(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        ket_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub tambah_record_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TambahRecordToolStripMenuItem.Click
        Me.GridView1.AddNewRow()
    End Sub

    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles CroscekToolStripMenuItem.Click
        Me.GridView1.SelectAll()
    End Sub

    Private Sub gridView1_clearselect_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SemuaToolStripMenuItem.Click
        Me.GridView1.ClearSelection()
    End Sub

    Private Sub tambah_menu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles masterprice.ItemClick
        Me.GridView1.AddNewRow()
    End Sub

    Private Sub GridView1_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.ShownEditor
        Try
            ' A column whose Tag is an Integer limits the length of the text editor; Math.Abs lets
            ' a negative Tag work too, so a Tag of -50 gives a MaxLength of 50.
            If TypeOf Me.GridView1.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.GridView1.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim repo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = DirectCast(Me.GridView1.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                repo.MaxLength = Math.Abs(Me.GridView1.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kesalahan : " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub gridView1_InitNewRow_2(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
    End Sub

    Private Sub LookUpGridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves, and F7 deletes the checked rows.
        If e.KeyCode = Keys.F5 Then tambah_menu_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Save_bar_ItemClick_main_By_one(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then ket_ItemClick(Nothing, Nothing)
    End Sub

#End Region

#Region " Linked window "

    ''' <summary>
    ''' The open window is the one ServiceRegistry holds for the list windows that work on
    ''' it: they read its grid view (DataView, DetailGridView) to add rows, and reload it when
    ''' their focused row changes or after they save.
    ''' </summary>
    Private Sub RegisterWindow(sender As Object, e As EventArgs) Handles Me.Shown
        ServiceRegistry.SetLookupGridForm(Me)
    End Sub

    Private Sub UnregisterWindow(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the registry only if it still points to this form, so a newer registered window
        ' is left in place.
        If ServiceRegistry.GetLookupGridForm() Is Me Then ServiceRegistry.SetLookupGridForm(Nothing)
    End Sub

    ''' <summary>
    ''' Returns the same grid view as DetailGridView.
    ''' </summary>
    Public Function DataView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return Me.GridView1
    End Function

    Public ReadOnly Property DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return Me.GridView1
        End Get
    End Property

    ''' <summary>
    ''' ReloadData, LoadSelectedId, AddStatusEditor and StatusbarXtraFormGridUpdate all simply
    ''' reload the whole grid.
    ''' </summary>
    Public Sub ReloadData()
        PopulateDataGrid()
    End Sub

    Public Sub LoadSelectedId()
        PopulateDataGrid()
    End Sub

    Public Sub AddStatusEditor()
        PopulateDataGrid()
    End Sub

    Public Sub StatusbarXtraFormGridUpdate()
        PopulateDataGrid()
    End Sub

#End Region

End Class
