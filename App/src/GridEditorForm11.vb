' Shows an editable DevExpress grid of rows that are loaded through a query built from
' NextDataEntry, and saves edits and deletions back through GridHelper. Loading reads a table
' schema, lays out the columns and fills the grid behind a wait form. Deletions are collected in
' DaftarNamaKolomTidakAda until a save. A successful save sets UpdatingDataTrigger, which the
' FormClosed handler reads to refresh the caller's LookUpEdit. Closing with pending changes asks
' whether to save, discard or stay, and toolbar items, context-menu items and F5/F6/F7 all route
' to the same add, save and delete handlers.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class GridEditorForm11

    ''' <summary>
    ''' LookUpEdit pemanggil yang diperbarui setelah data disimpan
    ''' </summary>
    ''' <remarks></remarks>
    Dim LookUpEditMultiple As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Key passed to GetTableSchema, used in the layout name NamaFileNamaTabel and in the scalar
    ''' query run at close.
    ''' </summary>
    Dim IdDaftar As String = "-1144446748"

    ''' <summary>
    ''' Schema loaded in the Load handler; if its Fields is Nothing the form closes at once.
    ''' </summary>
    Dim FormAtribValue As New ProcessingState.ColumnLists

    ''' <summary>
    ''' Daftar nama kolom
    ''' </summary>
    ''' <remarks></remarks>
    Dim DaftarKolom As New List(Of String)

    ''' <summary>
    ''' Nama kolom kunci yang disimpan
    ''' </summary>
    ''' <remarks></remarks>
    Dim FormNameP As String

    ''' <summary>
    ''' Nilai yang difokuskan pada grid setelah data dimuat
    ''' </summary>
    ''' <remarks></remarks>
    Dim dProductTypeP As String

    ''' <summary>
    ''' Nama File Nama Tabel
    ''' </summary>
    ''' <remarks></remarks>
    Dim NamaFileNamaTabel As String

    ''' <summary>
    ''' Query
    ''' </summary>
    ''' <remarks></remarks>
    Dim Query As String

    ''' <summary>
    ''' Bagian dasar query
    ''' </summary>
    ''' <remarks></remarks>
    Dim QueryDasar As String

    ''' <summary>
    ''' Kolom yang digunakan memfilter
    ''' </summary>
    ''' <remarks></remarks>
    Dim KolomFiltering As String

    ''' <summary>
    ''' Daftar query kolom yang dimaksud
    ''' </summary>
    ''' <remarks></remarks>
    Dim DaftarKolomQuery As New List(Of String)

    ''' <summary>
    ''' Nilai terakhir yang pernah di entry dari ukuran kolom pada grid detail
    ''' </summary>
    ''' <remarks></remarks>
    Dim GridDetailColumnLebarNilaiTerakhirP As New List(Of String)

    ''' <summary>
    ''' Daftar data yang telah dihapus dan belum disimpan
    ''' </summary>
    ''' <remarks></remarks>
    Dim DaftarNamaKolomTidakAda As New List(Of String)

    ''' <summary>
    ''' Jumlah data pada grid saat form dimuat
    ''' </summary>
    ''' <remarks></remarks>
    Dim Debug As Integer = 0

    ''' <summary>
    ''' Variabel ini berguna sebagai trigger sehingga ketika update maka code akan menjalankan code updating
    ''' </summary>
    ''' <remarks></remarks>
    Dim UpdatingDataTrigger As Boolean = False

    ''' <summary>
    ''' Next data entry saat ini
    ''' </summary>
    ''' <remarks></remarks>
    Dim NextDataEntry As Integer

    ''' <summary>
    ''' Konstruksi
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal NextDataEntry As Integer,
                   Optional ByVal KolomDisimpan As String = "Id",
                   Optional ByVal formName As String = "",
                   Optional ByVal dProductType As String = "-1",
                   Optional ByVal bBaru As Boolean = True,
                   Optional ByVal bCariProduk As Boolean = True,
                   Optional ByVal bCetak As Boolean = True,
                   Optional ByVal PemilihanMultiple As DevExpress.XtraEditors.LookUpEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        FormNameP = KolomDisimpan
        ' Appended as text to the FROM clause at load, and written into "Id Kolom Data" on every
        ' new row.
        Me.NextDataEntry = NextDataEntry

        ' An empty title keeps the designer's caption.
        If formName.Length > 0 Then Me.Text = formName
        LookUpEditMultiple = PemilihanMultiple
        dProductTypeP = dProductType
        ' bBaru only governs whether the find-panel toggle is shown, and bCariProduk whether the
        ' auto-filter toggle is shown.
        If bBaru Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If bCariProduk Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Runs after the form has closed. Bounds are always saved, but the caller's lookup is touched
    ''' only if at least one save succeeded during this session.
    ''' </summary>
    Private Sub SaveThisForm(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)

        If UpdatingDataTrigger Then

            '//// Untuk kasus ini refresh
            If Not LookUpEditMultiple Is Nothing Then
                GridHelper.RefreshLookUpValue(LookUpEditMultiple)
                ' Not binds tighter than And, so the lookup is reassigned only when its current
                ' value fails validation and the grid has more rows than at load. For example, if
                ' 5 rows were loaded and 6 exist now, the result of the scalar query becomes the
                ' lookup's value.
                If Not GridHelper.ValidateLookUpEdit(LookUpEditMultiple, String.Empty, False, False) And GridView.DataRowCount > Debug Then
                    LookUpEditMultiple.EditValue = DataAccess2.ExecuteScalarInt("kaniterpcsa" & FormNameP & "paxgfo" & IdDaftar)
                End If
            End If

        End If
    End Sub

    Private Sub SaveAsForm(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A failed save keeps the form open; any other exception here is swallowed and the close goes ahead.
        Try
            ' Choosing No leaves e.Cancel unset, so the form closes and the edits are discarded.
            If GridHelper.HasPendingChangesOrDeletions(GridView, DaftarNamaKolomTidakAda) Then
                Dim sQuestion As Integer = XtraMessageBox.Show(TranslationModule.Translate("Data telah berubah, Yakin tinggal?"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If sQuestion = Windows.Forms.DialogResult.Yes Then    'selain memilih yes, perintah save di bawah dibatalkan, berlaku no dan cancel
                    GridView.CloseEditor()
                    If GridView.UpdateCurrentRow() Then
                        ' No reload is needed while closing. The check is repeated afterwards, so
                        ' a save that leaves changes behind keeps the form open.
                        SaveThisForm(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, DaftarNamaKolomTidakAda) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf sQuestion = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch : End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error dialog when ValidateRow rejects a row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' New rows get "Id Kolom Data" from InitNewRow, so in practice the user must fill in
            ' "Nomor" and "Isi Kolom".
            GridHelper.ValidateColumnNotEmpty(View, "Id Kolom Data", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Nomor", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Isi Kolom", e, True)

        Catch : End Try
    End Sub

    ''' <summary>
    ''' Not wired to any event; the Load handler calls it once. If any named column is missing, the
    ''' Catch skips all the statements after it.
    ''' </summary>
    Private Sub GridView_GridView_PopupMenuShowing(ByVal GridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Id").Visible = False
            GridView.Columns("Id Kolom Data").Visible = False

            GridView.Columns("Nomor").Width = 130
            GridView.Columns("Kolom Data").Width = 100
            GridView.Columns("Isi Kolom").Width = 300
        Catch : End Try
    End Sub

    Private Sub loadProses(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Mengembalikan ukuran dan posisi form
            FormLauncher.RestoreFormBounds(Me, 690, 600)

            ' Loaded before any column layout, because every later layout step reads
            ' FormAtribValue.
            FormAtribValue = DataAccess2.GetTableSchema(IdDaftar)

            If FormAtribValue.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Program telah dibersihkan. Masukan password kembali."), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exit Sub skips the rest of loading, but the Finally block still translates the
                ' form.
                Me.Close()
                Exit Sub
            End If

            'Baca terlebih dahulu kolom-kolom dalam table
            GridHelper.SetColumnLayoutValue("Nomor", "Nomor", FormAtribValue)
            GridHelper.SetColumnLayoutValue("Isi Kolom", "Isi Kolom", FormAtribValue)
            GridHelper.SetColumnLayoutValue("Kolom Data", "Kolom Data", FormAtribValue)

            'Menentukan tabel dan query data
            NamaFileNamaTabel = "GridLayout_" & IdDaftar
            ' The query text is built by concatenating NextDataEntry. DataAccess.JoinNonEmpty then
            ' combines it with the layout name and the filter column.
            QueryDasar = "SELECT Id, Nomor FROM " & CStr(NextDataEntry) & " WHERE AktifYgBaru=1"
            KolomFiltering = "Id"
            Query = DataAccess.JoinNonEmpty(NamaFileNamaTabel, QueryDasar, KolomFiltering)
            SplashScreenShow()
            ' Baseline row count, read right after the first fill. The FormClosed handler compares
            ' against it to detect added rows.
            Debug = GridView.DataRowCount
            GridHelper.ApplyColumnLayout(GridView, FormAtribValue, DaftarKolom)

            ' Both lists are sized from DaftarKolom only after ApplyColumnLayout has received that
            ' list, so these lines must stay after that call.
            DaftarKolomQuery = DataAccess.CreateBlankStrings(DaftarKolom.Count)

            GridDetailColumnLebarNilaiTerakhirP = DataAccess.CreateBlankStrings(DaftarKolom.Count)

            '//// Atur agar pada layar pertama kali ditampilkan semua kolom dalam ukuran
            '//// yang pas
            GridView.OptionsView.ColumnAutoWidth = True
            'Memanggil pengaturan pencarian dan filter
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            'Mengatur kolom yang ditampilkan dan lebarnya
            GridView_GridView_PopupMenuShowing(GridView)

            DataGrid.ForceInitialize()

            ' The default value "-1" is not "Null", so a focus attempt is made unless the caller
            ' passes "Null" explicitly.
            If dProductTypeP <> "Null" Then GridHelper.FocusRowByValue(GridView, dProductTypeP, FormNameP)

        Catch ex As Exception
            ' Any other load failure appears as a 10-second alert instead of closing the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            'Menerjemahkan teks pada form
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Hanya menampilkan daftar di GridControl
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SplashScreenShow()
        ' Replacing DataSource and clearing the deletion list together drops every unsaved edit
        ' and pending deletion. Refresh therefore discards work without asking. Load errors are
        ' swallowed, and the wait form is closed either way.
        Try
            'Menampilkan form tunggu
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            'Membersihkan daftar data yang terhapus
            DaftarNamaKolomTidakAda.Clear()

            'Menampilkan data di grid control
            DataGrid.DataSource = DataAccess2.FillDataTable(Query, "GridLayout_")
        Catch : Finally
            'Menutup form tunggu
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        SplashScreenShow()
    End Sub

    Private Sub ClearRowsItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearRowsItem.ItemClick
        'Menghapus row yang dipilih
        Try
            'Menanyakan terlebih dahulu
            Dim Question As Integer = XtraMessageBox.Show(TranslationModule.Translate("Yakin hapus data yang dipilih?"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If (Question = Windows.Forms.DialogResult.Yes) Then
                ' Only No and Cancel are filtered out. The rows are recorded in
                ' DaftarNamaKolomTidakAda under the FormNameP key, to be applied at the next save.
                GridHelper.CollectAndDeleteSelectedRows(GridView, DaftarNamaKolomTidakAda, FormNameP)
            End If
        Catch : End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, ExitItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()    'Ini untuk menghilangkan seleksi find
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        ' CloseEditor commits the cell being edited, and UpdateCurrentRow runs ValidateRow. If the
        ' row is invalid, nothing is saved.
        If GridView.UpdateCurrentRow() Then SaveThisForm(True)

    End Sub

    ''' <summary>
    ''' SaveItem is disabled while saving so it cannot be triggered again mid-save; Finally
    ''' re-enables it even if the save throws. Only a successful save sets UpdatingDataTrigger, and
    ''' that flag is never reset afterwards.
    ''' </summary>
    Private Sub SaveThisForm(RefreshPostSave As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, GridView, IdDaftar, NamaFileNamaTabel, FormNameP, FormAtribValue, DaftarKolom, DaftarKolomQuery, DaftarNamaKolomTidakAda, Nothing, Nothing, False) Then
                UpdatingDataTrigger = True
                If RefreshPostSave Then SplashScreenShow()
            End If
        Catch : Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Any answer other than Yes, including Cancel or closing the box, leaves the selection
            ' untouched.
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Yakin hapus data yang dipilih?"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(GridView, DaftarNamaKolomTidakAda, FormNameP)
        End If
    End Sub

    ''' <summary>
    ''' CopyMenuItem runs the same path as the Save button, including the validation and the reload.
    ''' </summary>
    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        ' RefreshMenuItem opens the delete confirmation rather than reloading.
        ClearRowsItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BuatRowBaru(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        '////membuat row baru
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' The DeleteMenuItem click selects all rows; nothing is deleted here.
    ''' </summary>
    Private Sub SelectAllData(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        GridView.SelectAll()
    End Sub

    ''' <summary>
    ''' The PrintMenuItem click clears the grid selection.
    ''' </summary>
    Private Sub ClearSelectionData(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        ' Every new row gets NextDataEntry in "Id Kolom Data", so the ValidateRow check on that
        ' column always passes for rows added here.
        GridView.SetRowCellValue(e.RowHandle, GridView.Columns("Id Kolom Data"), NextDataEntry)    'memberikan data Id pada kolom Id Kolom Data
    End Sub

    Private Sub GridEditorForm11_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes the selection after confirmation.
        If e.KeyCode = Keys.F5 Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            ClearRowsItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' DBNull is turned into an empty starting path. Whatever BrowseForExistingFile returns is
    ''' written back into "Isi Kolom" of the focused row, and any failure is swallowed.
    ''' </summary>
    Private Sub PenuhiDetil(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectAllItem.ItemClick
        Try
            Dim s As String = String.Empty
            '//// cek dahulu nilai null atau bukan
            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Isi Kolom")) Is DBNull.Value Then
                s = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Isi Kolom")))
            End If
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Isi Kolom"), AppHelper.BrowseForExistingFile(s, False, String.Empty))
        Catch
        End Try

    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        PenuhiDetil(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A column whose Tag holds an Integer limits the active text editor to the absolute value of
    ''' that Tag. For example, Tag -50 gives MaxLength 50. Columns with other Tag types keep the
    ''' editor's existing limit.
    ''' </summary>
    Private Sub ResetMaksimalFilterTextEdit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView.ShownEditor
        Try
            '////melakukan update maksimal karakter pada repository TextEdit
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then

                Dim rtxt As RepositoryItemTextEdit = DirectCast(GridView.ActiveEditor, TextEdit).Properties
                rtxt.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception : GridHelper.ShowTimedAlert("Terjadi kesalahan" & ex.Message.ToString, 10000) : End Try
    End Sub

    Private Sub BukaSumberDanTargetGdr(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Try
            ' The cell text is passed to Process.Start, which opens it with its associated
            ' program. Errors such as a missing file are swallowed, and empty (DBNull) cells are
            ' skipped.
            If Not GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Isi Kolom")) Is DBNull.Value Then Process.Start(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Isi Kolom")))
        Catch
        End Try
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        ' CloseItem opens the focused row's "Isi Kolom" entry and does not close the form.
        BukaSumberDanTargetGdr(Nothing, Nothing)
    End Sub

End Class
