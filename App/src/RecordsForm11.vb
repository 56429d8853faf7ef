''' <summary>
''' Shows an editable grid of records with the columns Nama, Kode, Kategori, Jumlah and Sisa, lets
''' the user add, edit and delete rows, and saves the changes through GridHelper. Load checks
''' feature access, reads the table schema for _idx into _tipe, builds the query in _data_po, fills
''' the grid through munculData and then formats the columns, so the schema and the data must exist
''' before the layout steps run. Deleted row ids gather in _tabel_detail_po until a save or a
''' reload. A successful save sets _result, and on close that flag makes the form refresh the lookup
''' editors the caller passed in.
''' </summary>
Public NotInheritable Class RecordsForm11

    Dim _find As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Key used for the schema lookup, appended to the load query and passed to the save routine,
    ''' so all three refer to the same table.
    ''' </summary>
    Dim _idx As String = "-1144254737"
    ''' <summary>
    ''' Replaced in Load by the schema from DataAccess2.GetTableSchema; a schema with no Fields
    ''' makes the form close before any data is loaded.
    ''' </summary>
    Dim _tipe As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    ''Menampung data di Gridview untuk di save
    Private _detail_po As List(Of String) = New List(Of String)
    Dim _field_detail As String
    Dim _kode As String
    Dim _field As String
    Dim _field_detail_nbr As String
    Dim _filter As String
    Dim _where_tabel As String
    Dim _data_po As String
    Dim _field_tabel As String
    Dim _id_detail As String
    ''' <summary>
    ''' Sized in Load to one blank entry per entry in _detail_po, then passed to the save routine
    ''' alongside it.
    ''' </summary>
    Dim _list_id_detail As List(Of String) = New List(Of String)
    Dim _Id_itemKontrak_awal As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows when rows are deleted, cleared on every reload,
    ''' checked for pending work on close and passed to the save routine.
    ''' </summary>
    Dim _tabel_detail_po As List(Of String) = New List(Of String)
    Dim _list_type_detail As List(Of String) = New List(Of String)
    Dim _list_field_detail As List(Of String) = New List(Of String)

    Dim _rFind As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _rLookupEditPurchase As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load. On close the lookup is reassigned only if the grid now
    ''' holds more rows, e.g. 5 loaded and 2 added gives 7 &gt; 5.
    ''' </summary>
    Dim _idxPurchase As Integer = 0

    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success; FormClosed refreshes the caller's
    ''' lookups only when it is True.
    ''' </summary>
    Dim _result As Boolean = False
    ''' <summary>
    ''' Set when access is denied, so FormClosing closes without asking about unsaved changes.
    ''' </summary>
    Dim _batal As Boolean = False

    Dim _rButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' addId and addCari only decide whether the find-panel and auto-filter toggles are visible on
    ''' the toolbar; their checked state is applied later in Load.
    ''' </summary>
    Public Sub New(Optional kode As String = "Id", Optional judul As String = "", Optional field As String = "", Optional filter As String = "-1", Optional addId As Boolean = True, Optional addCari As Boolean = True, Optional addSimpan As Boolean = True, Optional find As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional rFind As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _kode = kode
        ' An empty title keeps the caption set in the designer.
        If judul.Length > 0 Then
            Me.Text = judul
        End If

        _find = find
        _rFind = rFind

        _filter = filter
        _field = field

        If addId = True Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If addCari = True Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordsForm11_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _result = True Then
            If _find IsNot Nothing Then
                GridHelper.RefreshLookUpValue(_find)

                ' Runs only when the caller's lookup fails validation and rows were added; it then
                ' takes a value from a scalar query built from _kode and _idx.
                If Not GridHelper.ValidateLookUpEdit(_find, String.Empty, False, False) And DataView.DataRowCount > _idxPurchase Then
                    _find.EditValue = DataAccess2.ExecuteScalarInt("-1144201380" + _kode + "-1144201438" + _idx)
                End If
            End If

            If _rFind IsNot Nothing Then
                GridHelper.InitLookUpRepository(_rFind)
            End If
        End If
    End Sub

    Private Sub RecordsForm11_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _batal Then
            Else
                ' The pending check covers both edited rows in the view and the ids queued for
                ' deletion.
                If GridHelper.HasPendingChangesOrDeletions(DataView, _tabel_detail_po) = True Then
                    Dim dr As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Data telah dirubah, Apakah anda ingin menyimpan kembali data perubahan?"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If dr = vbYes Then
                        ''apply data yang ada dalam kontrol tombol edit
                        DataView.CloseEditor()
                        ' UpdateCurrentRow fires ValidateRow; if the row is invalid, closing is
                        ' cancelled so the user can correct it instead of losing it.
                        If DataView.UpdateCurrentRow Then
                            SaveData(False)
                            ' If changes remain after the save attempt, the form stays open rather
                            ' than discarding them.
                            If GridHelper.HasPendingChangesOrDeletions(DataView, _tabel_detail_po) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    ElseIf dr = vbCancel Then
                        ' Cancel keeps the form open; No lets it close and drops the changes.
                        e.Cancel = True
                    End If

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub subData()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub subGrid1(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            DataView.Columns("Id").Visible = False
            DataView.Columns("Nama").Width = 130
            DataView.Columns("Kode").Width = 60
            DataView.Columns("Kategori").Width = 470
            DataView.Columns("Jumlah").Width = 80
            DataView.Columns("Sisa").Width = 80

            ' One shared editor formats both numeric columns; it is added to the grid's repository
            ' before it is assigned to them.
            _rButtonEdit2 = GridHelper.CreatePrecisionTextEdit(6, 6)
            DataGrid.RepositoryItems.Add(_rButtonEdit2)
            DataView.Columns("Jumlah").ColumnEdit = _rButtonEdit2
            DataView.Columns("Sisa").ColumnEdit = _rButtonEdit2

            ' The Tag carries the lookup source key and is then passed to the binding call as that
            ' key.
            _rLookupEditPurchase.Tag = "-1121707673"
            GridHelper.BindRepositoryLookUpFromFile(_rLookupEditPurchase, CStr(_rLookupEditPurchase.Tag), "Id", "-1121706956", String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(_rLookupEditPurchase)
            DataView.Columns("Nama").ColumnEdit = _rLookupEditPurchase

        Catch ex As Exception
            ' Any missing column name throws here, and the error is shown as a timed alert instead
            ' of stopping the load.
            GridHelper.ShowTimedAlert("Terjadi pada formatting " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecordsForm11_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Access to feature 237 is checked first; a denial closes the splash, explains why and
            ' closes the form.
            If MainMenuHelper.IsFeatureAllowed(237, "Inactive = '0'") Then
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Mohon maaf anda tidak memiliki akses pada fitur ini") + CStr(237) + " silahkan hubungi pihak Direktur. " + AppHelper.AppInfo, TranslationModule.Translate("Informasi akses"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _batal = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 900, 620) 'Optional (Width, Height)
            _tipe = DataAccess2.GetTableSchema(_idx)
            ' Without schema fields the column layout cannot be built, so the form closes and Load
            ' returns early.
            If _tipe.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bantuan tidak ditemukan. Silahkan mengajukan pembuatan bantuan pada menu >> BROADCAST"), TranslationModule.Translate("Informasi akses"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' Each column's layout value is stored in _tipe before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue("Nama", "-1121706956", _tipe)
            GridHelper.SetColumnLayoutValue("Kode", "-1144213988", _tipe)
            GridHelper.SetColumnLayoutValue("Kategori", "-1121012793", _tipe)
            GridHelper.SetColumnLayoutValue("Jumlah", "-1121923340", _tipe)
            GridHelper.SetColumnLayoutValue("Sisa", "-1124043395", _tipe)
            _where_tabel = "-1121707164" + _idx
            _field_tabel = String.Empty
            _id_detail = "Id"
            ' The three parts are joined into the query that every call to munculData runs.
            _data_po = DataAccess.JoinNonEmpty(_where_tabel, _field_tabel, _id_detail)
            munculData()
            ' Recorded after munculData so it holds the row count the user started with.
            _idxPurchase = DataView.DataRowCount

            GridHelper.ApplyColumnLayout(DataView, _tipe, _detail_po)
            ' Both lists are sized from _detail_po.Count, so they must be created after
            ' ApplyColumnLayout has run.
            _list_id_detail = DataAccess.CreateBlankStrings(_detail_po.Count)
            _Id_itemKontrak_awal = DataAccess.CreateBlankStrings(_detail_po.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the toggle handlers directly applies the toolbar's initial checked state to
            ' the grid.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            subData()

            ''format properties pada kolom yang ada di DataView
            subGrid1(DataView)
            ' Forces the grid to build its rows so the focus call below can find the matching row.
            DataGrid.ForceInitialize()
            ' For any filter other than this fixed string, the grid focuses the row found by
            ' matching _filter in the _kode column.
            If _filter <> "-1144004860" Then
                GridHelper.FocusRowByValue(DataView, _filter, _kode)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan pada load form " + ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's text is translated even after an error.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the deletion list together with rebinding keeps the two in step, so a reload throws
    ''' away unsaved deletions as well as unsaved edits.
    ''' </summary>
    Private Sub munculData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ''menampung Id yang akan dihapus
            _tabel_detail_po.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(_data_po, "-1121709679")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi kesalahan pada memuat data " + ex.Message.ToString, 10000)
        Finally
            ' The wait form is closed in Finally, so a failed query never leaves it on screen.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        munculData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim dr As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Anda yakin akan menghapus data ini?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            ' Only Yes deletes; No and Cancel both leave the rows unchanged.
            If (dr = DialogResult.Yes) Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, _tabel_detail_po, _kode)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments, so it reads only the toolbar item's Checked
    ''' state.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ''lakukan update terlebih dahulu
        DataView.CloseEditor()
        ' CloseEditor moves the cell editor's value into the row; UpdateCurrentRow then validates
        ' it, and a False result stops the save.
        If DataView.UpdateCurrentRow Then
            SaveData(True)
        End If
    End Sub

    ''' <summary>
    ''' refresh is True for the toolbar save, which reloads the grid afterwards, and False on the
    ''' closing path, where the form is about to close anyway.
    ''' </summary>
    Private Sub SaveData(refresh As Boolean)
        Try
            ' The button is disabled while saving so it cannot start a second save; Finally always
            ' enables it again.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, _idx, _where_tabel, _kode, _tipe, _detail_po, _list_id_detail, _tabel_detail_po, Nothing, Nothing, False) Then
                _result = True
                If refresh Then
                    munculData()
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Terjadi kesalahan pada simpan data ") + ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged

    End Sub

    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ''agar sistem tidak menimpa jika terdapat salah isi pada kolom
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' All five columns are checked against the same event args, so any one of them left
            ' empty can mark the row invalid.
            GridHelper.ValidateColumnNotEmpty(view, "Nama", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Kode", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Kategori", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Jumlah", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Sisa", e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key follows the same confirmation and deletion path as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            Dim dr As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Anda yakin akan menghapus data ini?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If (dr = DialogResult.Yes) Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, _tabel_detail_po, _kode)
            End If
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

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' When the focused column's Tag is an Integer, its absolute value caps the text
            ' length, e.g. a Tag of -30 gives MaxLength 30.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim editTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
                editTextEdit = CType(DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                editTextEdit.MaxLength = CInt(Math.Abs(DataView.FocusedColumn.Tag))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Terjadi pada formatting " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        ' New rows start with Decimal zero in both numeric columns, so those cells are not blank
        ' when the row is validated.
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Jumlah"), 0D)
        DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("Sisa"), 0D)
    End Sub

    Private Sub RecordsForm11_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes after confirmation, each through the same handler
        ' as its toolbar button.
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
End Class
