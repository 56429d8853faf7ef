' Shows and edits the detail rows that belong to one note, loaded from NoBarangDetail filtered by
' idNota, in a DevExpress grid. The constructor takes the table name, key column, note id and
' button visibility. Load reads the table schema, builds the query, fills the grid and then
' attaches layout, footer sums and lookup editors, in that order, because each step needs the
' columns the previous one created. While the user edits, CellValueChanged fills product details
' and keeps price, tax and totals consistent, guarded by the SkipEvents flag. Saving goes through
' GridHelper.SaveModifiedGridRows, either from the save commands or from the closing prompt.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordListForm10
    Private LookUpKaryawan As DevExpress.XtraEditors.LookUpEdit
    Private sqlTabelUtamaNamaTabel As String
    ''' <summary>
    ''' Schema of the edited table, read in Load; if its Fields are Nothing the form closes before
    ''' anything else runs.
    ''' </summary>
    Private sqlTabelUtama As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout in Load; its Count sizes the two value lists below,
    ''' so it must be populated before they are created.
    ''' </summary>
    Private FieldView As New List(Of String)
    ''' <summary>
    ''' Key column used to save, delete and focus rows; defaults to "Id".
    ''' </summary>
    Private NamaKolomKunci As String
    ''' <summary>
    ''' Note id; it is both the idNota filter value of the query and the value stored with saved
    ''' rows.
    ''' </summary>
    Private CaptionTambahan As String
    Private NilaiFokusAwal As String
    Private sqlSelect As String
    Private sqlQuery As String
    Private sqlFilter As String
    Private KolomUrut As String

    ''' <summary>
    ''' Sized to FieldView.Count in Load and passed to the save helper.
    ''' </summary>
    Private FieldValuesSimpan As List(Of String) = New List(Of String)
    Private FieldValuesCadangan As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Passed to the pending-change check, the delete helper and the save helper, and cleared on
    ''' every reload.
    ''' </summary>
    Private FieldFilterValuesStruktur As List(Of String) = New List(Of String)
    ''' <summary>
    ''' FilterKolom and FieldFilterValuesData are parallel lists: entry i of one names a column and
    ''' entry i of the other gives its value ("idNota" and the note id), and both are passed to the
    ''' save helper.
    ''' </summary>
    Private FilterKolom As List(Of String) = New List(Of String)
    Private FieldFilterValuesData As List(Of String) = New List(Of String)

    Private ReposNamaNoBarang As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private ReposInsentifCustomer As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' Text typed in the product search box at the moment it closed; used to match a product code
    ''' when idBarang changes.
    ''' </summary>
    Private CariText As String
    Private PersenPajak As Decimal
    Private HargaHitung As Decimal
    ''' <summary>
    ''' One-shot flag: set just before a SetRowCellValue so the CellValueChanged raised by that
    ''' write exits at once and clears the flag.
    ''' </summary>
    Private SkipEvents As Boolean = False

    ''' <summary>
    ''' The caption argument replaces the window title only when it is non-empty. Each Enable flag
    ''' shows or hides its bar item, and the print flag controls both print buttons. The lookup
    ''' argument may be Nothing; when given, it is refreshed after the form closes.
    ''' </summary>
    Public Sub New(PrNamaTabelCrud As String,
                   Optional PrKolomKunci As String = "Id",
                   Optional PrCaptionTambahan As String = "",
                   Optional PrCaptionTambahanAwal As String = "",
                   Optional EnableTombolCari As Boolean = True,
                   Optional EnableTombolTambah As Boolean = True,
                   Optional EnableTombolPrint As Boolean = True, Optional ByVal PrLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing)
        MyBase.New()
        'Wajib dipanggil - berada dekat InitializeComponent()
        InitializeComponent()

        NamaKolomKunci = PrKolomKunci
        sqlTabelUtamaNamaTabel = PrNamaTabelCrud
        If (PrCaptionTambahan.Length > 0) Then
            Me.Text = PrCaptionTambahan
        End If
        LookUpKaryawan = PrLookUp
        CaptionTambahan = PrCaptionTambahanAwal
        If EnableTombolCari Then : BarCheckItem4.Visibility = BarItemVisibility.Always : Else : BarCheckItem4.Visibility = BarItemVisibility.Never : End If
        If EnableTombolTambah Then : BGA.Visibility = BarItemVisibility.Always : Else : BGA.Visibility = BarItemVisibility.Never : End If
        If EnableTombolPrint Then : BarBtnPrint.Visibility = BarItemVisibility.Always : BarButtonItem2.Visibility = BarItemVisibility.Always : Else : BarBtnPrint.Visibility = BarItemVisibility.Never : BarButtonItem2.Visibility = BarItemVisibility.Never : End If
    End Sub
#Region "FORM LOAD"
    ''' <summary>
    ''' Keeps the search text of the product lookup so CellValueChanged can look up a code that
    ''' matches what the user typed, not only the product picked.
    ''' </summary>
    Private Sub ReposInsentifCustomer_CloseUp(sender As Object, e As CloseUpEventArgs)
        CariText = CType(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    ''' <summary>
    ''' After closing, saves the window bounds, tells the record form to refresh its captions and
    ''' sum, and refreshes the lookup passed to the constructor so it shows any rows added here.
    ''' </summary>
    Private Sub XtraFormKir_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.GetRecordForm().RefreshCaptions()
        ServiceRegistry.GetRecordForm().RecalcSum()
        If LookUpKaryawan IsNot Nothing Then
            GridHelper.RefreshLookUpValue(LookUpKaryawan)
        End If
    End Sub

    ''' <summary>
    ''' Asks only when GridHelper reports pending edits or deletions. Yes saves and closes, No
    ''' closes without saving, Cancel keeps the form open.
    ''' </summary>
    Private Sub XtraFormKir_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(ViewReporting, FieldFilterValuesStruktur) Then
                Dim iRes As Integer
                iRes = XtraMessageBox.Show(TranslationModule.Translate("Pesan_Teks_1840564169"), TranslationModule.Translate("Pesan_Teks_1840567851"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If iRes = DialogResult.Yes Then ' Close with save
                    ' Commits the value in the open cell editor; UpdateCurrentRow then runs
                    ' ValidateRow, and a row that fails keeps the form open.
                    ViewReporting.CloseEditor()
                    If ViewReporting.UpdateCurrentRow Then
                        ' Saves without reloading because the form is closing; if the check still
                        ' finds pending changes afterwards, the save did not complete and the
                        ' close is cancelled.
                        TutupFormSetelahSimpan(False)
                        If GridHelper.HasPendingChangesOrDeletions(ViewReporting, FieldFilterValuesStruktur) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf iRes = DialogResult.Cancel Then ' Cancel closing form
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub XtraFormKir_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Restores the saved bounds; 1000 x 600 is the size passed for when nothing is stored.
            FormLauncher.RestoreFormBounds(Me, 1000, 600)
            AddHandler ReposInsentifCustomer.CloseUp, AddressOf ReposInsentifCustomer_CloseUp
            sqlTabelUtama = DataAccess2.GetTableSchema(sqlTabelUtamaNamaTabel)
            ' Without the schema, neither captions nor saving can work, so the form shows an error
            ' and closes. Exit Sub still runs the Finally block.
            If sqlTabelUtama.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Struktur tabel tidak dapat dibaca."), TranslationModule.Translate("Kesalahan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            MainMenuHelper.GetEditionName()
            ' Sets the display caption for each field in the schema before ApplyColumnLayout uses
            ' it.
            GridHelper.SetColumnLayoutValue("NamaBarang", "Nama Barang", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("idBarang", "Barang", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("idSatuan", "Satuan", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("Pajak", "Pajak (%)", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("Jumlah", "Jumlah", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("NilaiPajak", "Nilai Pajak", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("Harga", "Harga", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("HargaPajak", "Harga + Pajak", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("SubTotal", "Sub Total", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("Total", "Total", sqlTabelUtama)
            GridHelper.SetColumnLayoutValue("Keterangan", "Keterangan", sqlTabelUtama)
            FilterKolom.Clear()
            FilterKolom.Add("idNota")
            FieldFilterValuesData.Add(CaptionTambahan)
            ViewReporting.OptionsView.ColumnAutoWidth = True
            sqlSelect = "SELECT * FROM NoBarangDetail"
            ' Single quotes in the note id are doubled so the literal stays inside the SQL string:
            ' an id O'1 becomes 'O''1'.
            sqlFilter = " WHERE idNota = '" & Replace(CaptionTambahan, "'", "''") & "'"
            KolomUrut = "Id"
            ' Joins select, filter and order column into one query, leaving out any empty part.
            sqlQuery = DataAccess.JoinNonEmpty(sqlSelect, sqlFilter, KolomUrut)
            MuatData()
            ' A failed load leaves DataSource empty; the rest of the setup needs grid columns, so
            ' it stops here.
            If GridRF.DataSource Is Nothing Then Exit Sub
            GridHelper.ApplyColumnLayout(ViewReporting, sqlTabelUtama, FieldView)
            ' Both lists get one blank entry per laid-out field, so their length matches
            ' FieldView.
            FieldValuesSimpan = DataAccess.CreateBlankStrings(FieldView.Count)
            FieldValuesCadangan = DataAccess.CreateBlankStrings(FieldView.Count)
            ' Footer sums of SubTotal, NilaiPajak and Total; the 2 is passed through as the
            ' helper's last argument.
            GridHelper.AddFooterSummary(ViewReporting, "SubTotal", String.Empty, 2)
            GridHelper.AddFooterSummary(ViewReporting, "NilaiPajak", String.Empty, 2)
            GridHelper.AddFooterSummary(ViewReporting, "Total", String.Empty, 2)
            ' Called with Nothing to bring the find panel and auto filter row in line with the
            ' initial check state of their bar items.
            BarBtnCari_CheckedChanged(Nothing, Nothing)
            BGA_CheckedChanged(Nothing, Nothing)
            ' Lookup editors are attached only after data load, because they are assigned to
            ' columns that exist only once the grid has a source.
            ViewSetReposDetail()
            ViewFormatting(ViewReporting)
            GridRF.ForceInitialize()
            If NilaiFokusAwal <> "" Then
                GridHelper.FocusRowByValue(ViewReporting, NilaiFokusAwal, NamaKolomKunci)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs whether loading succeeded, failed or ended early, so the form is always
            ' translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
#End Region
#Region "View"
    Private Sub ViewOptionasi()
        Try
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Utility"
    ''' <summary>
    ''' Each editor keeps its SQL in Tag, is bound through GridHelper, registered with the grid and
    ''' then set as a column editor: a plain lookup of Satuan for idSatuan and a search lookup of
    ''' Barang for idBarang.
    ''' </summary>
    Private Sub ViewSetReposDetail()
        Try
            ReposNamaNoBarang.Tag = "SELECT Id, " & DataAccess.FormatLabelText("NamaSatuan", String.Empty, False) & " AS NamaSatuan FROM Satuan"
            GridHelper.BindRepositoryLookUpFromFile(ReposNamaNoBarang, CStr(ReposNamaNoBarang.Tag), "Id", "NamaSatuan", String.Empty, False, 14)
            GridRF.RepositoryItems.Add(ReposNamaNoBarang)
            ViewReporting.Columns("idSatuan").ColumnEdit = ReposNamaNoBarang

            ReposInsentifCustomer.Tag = "SELECT Id, " & DataAccess.FormatLabelText("Kode", "NamaBarang", False) & " AS Barang FROM Barang"
            ' The search lookup shows the Barang label built from Kode and NamaBarang, and stores
            ' the Id.
            GridHelper.BindSearchLookUpFromQuery(ReposInsentifCustomer, ReposInsentifCustomer.View, CStr(ReposInsentifCustomer.Tag), "Id", "Barang", String.Empty, True)
            GridRF.RepositoryItems.Add(ReposInsentifCustomer)
            ViewReporting.Columns("idBarang").ColumnEdit = ReposInsentifCustomer
            ' The auto filter row and an always visible find box let the user type a product code;
            ' that text is what the CloseUp handler captures.
            ReposInsentifCustomer.View.OptionsView.ShowAutoFilterRow = True
            ReposInsentifCustomer.View.OptionsFind.AlwaysVisible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed widths, right alignment and number formats. The count of decimals comes from
    ''' FormLauncher values: "n" with 2 shows 1234.5 as 1,234.50. Jumlah uses DiscountPrecision and
    ''' the money columns use ColorSchemeIndex.
    ''' </summary>
    Private Sub ViewFormatting(ViewDetail As GridView)
        Try
            ViewOptionasi()
            ' Id stays in the grid for saving and focusing but is hidden from view.
            ViewReporting.Columns("Id").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            ViewReporting.Columns("Id").Visible = False
            ViewReporting.Columns("idBarang").Width = 80
            ViewReporting.Columns("NamaBarang").Width = 230
            ViewReporting.Columns("idSatuan").Width = 60
            ViewReporting.Columns("Jumlah").Width = 55
            ViewReporting.Columns("Harga").Width = 60
            ViewReporting.Columns("HargaPajak").Width = 70
            ViewReporting.Columns("SubTotal").Width = 70
            ViewReporting.Columns("Pajak").Width = 40
            ViewReporting.Columns("NilaiPajak").Width = 70
            ViewReporting.Columns("Total").Width = 80
            ViewReporting.Columns("Keterangan").Width = 80
            ViewReporting.Columns("Jumlah").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ViewReporting.Columns("Jumlah").DisplayFormat.FormatString = "n" & FormLauncher.DiscountPrecision.ToString()
            ViewReporting.Columns("Jumlah").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ViewReporting.Columns("Harga").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ViewReporting.Columns("Harga").DisplayFormat.FormatString = "N" & FormLauncher.ColorSchemeIndex.ToString()
            ViewReporting.Columns("Harga").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ViewReporting.Columns("HargaPajak").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ViewReporting.Columns("HargaPajak").DisplayFormat.FormatString = "N" & FormLauncher.ColorSchemeIndex.ToString()
            ViewReporting.Columns("HargaPajak").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ViewReporting.Columns("SubTotal").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ViewReporting.Columns("SubTotal").DisplayFormat.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString()
            ViewReporting.Columns("SubTotal").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ViewReporting.Columns("NilaiPajak").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ViewReporting.Columns("NilaiPajak").DisplayFormat.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString()
            ViewReporting.Columns("NilaiPajak").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ViewReporting.Columns("Total").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ViewReporting.Columns("Total").DisplayFormat.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString()
            ViewReporting.Columns("Total").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ViewReporting.Columns("KodeBarang").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from sqlQuery behind a wait form. The pending-change list is cleared first
    ''' because the new table replaces every row it referred to.
    ''' </summary>
    Private Sub MuatData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FieldFilterValuesStruktur.Clear()
            GridRF.DataSource = DataAccess2.FillDataTable(sqlQuery, "NoBarang")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' In Finally so the wait form closes even when the query throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region
#Region "Modul - Panel Utama"
    Private Sub BarBtnRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnRefresh.ItemClick
        MuatData()
    End Sub

    ''' <summary>
    ''' Deletes only after an explicit Yes; No, Cancel and closing the dialog all leave rows
    ''' untouched.
    ''' </summary>
    Private Sub btnHapusRecord_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BtnHapusRecord.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Hapus data yang dipilih?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(ViewReporting, FieldFilterValuesStruktur, NamaKolomKunci)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons open the same print preview of the grid.
    ''' </summary>
    Private Sub BarBtnPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnPrint.ItemClick, BarButtonItem2.ItemClick
        ViewReporting.ShowPrintPreview()
    End Sub
#Region "CariText"
    ''' <summary>
    ''' Turns the grid's find panel on or off as the bar item is checked or cleared. Load also calls
    ''' it with Nothing arguments, which the handler does not read.
    ''' </summary>
    Private Sub BarBtnCari_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem4.CheckedChanged
        If BarCheckItem4.Checked Then
            ViewReporting.OptionsFind.AllowFindPanel = True
            ViewReporting.OptionsFind.AlwaysVisible = True
            ViewReporting.ShowFindPanel()
        Else
            ViewReporting.OptionsFind.AllowFindPanel = False
            ViewReporting.OptionsFind.AlwaysVisible = False
            ViewReporting.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Shows the grid's auto filter row while this bar item is checked.
    ''' </summary>
    Private Sub BGA_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BGA.CheckedChanged
        ViewReporting.OptionsView.ShowAutoFilterRow = BGA.Checked
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Save command: commits the open editor and saves only if the current row passes ValidateRow,
    ''' then reloads the grid.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBaru.ItemClick
        ViewReporting.CloseEditor() : If ViewReporting.UpdateCurrentRow Then : TutupFormSetelahSimpan(True) : End If

    End Sub

    ''' <summary>
    ''' Saves changed rows through GridHelper with the schema, field lists and idNota filter.
    ''' MuatUlang = True reloads after a successful save; the closing path passes False.
    ''' </summary>
    Private Sub TutupFormSetelahSimpan(MuatUlang As Boolean)
        Try
            ' Disabled while saving so a second click cannot start another save; Finally turns it
            ' back on even after an error.
            btnBaru.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, ViewReporting, sqlTabelUtamaNamaTabel, sqlSelect, NamaKolomKunci, sqlTabelUtama, FieldView, FieldValuesSimpan, FieldFilterValuesStruktur, FilterKolom, FieldFilterValuesData, False) Then
                If MuatUlang Then
                    MuatData()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kesalahan : " & ex.Message.ToString(), 10000)
        Finally
            btnBaru.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Keeps each row's derived values in step with the column just edited. Columns are matched by
    ''' their Name, not their FieldName. Writes made here raise this event again: a write with
    ''' SkipEvents set is ignored, and a write without it runs the branch for that column, so the
    ''' work spreads down the row.
    ''' </summary>
    Private Sub ViewReporting_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles ViewReporting.CellValueChanged
        Try
            ' Consumes the flag, so only the single write that set it is skipped.
            If SkipEvents Then
                SkipEvents = False
                Exit Sub
            End If
            ' A new product fills name, unit, quantity, tax and price. A DBNull idBarang is
            ' treated as 0 and clears the row.
            If e.Column.Name = "colidBarang" Then
                Dim IdBarang As Integer = 0
                If Not ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("idBarang")) Is DBNull.Value Then
                    IdBarang = CInt(ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("idBarang")))
                End If
                If IdBarang > 0 Then
                    ' Checks for a BarangKode entry of this product whose Kode equals the captured
                    ' search text; ISNULL makes a missing match come back as 0.
                    DataAccess.BaseUrl = "SELECT ISNULL((SELECT TOP 1 Id FROM BarangKode WHERE idBarang = '" & IdBarang.ToString() & "' AND Kode = '" & Replace(CariText, "'", "''") & "'), 0)"
                    Dim IdKode As Integer = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
                    ' No code match: name and unit come from Barang and quantity is 1. With a
                    ' match, name, unit and quantity (its Isi) come from the BarangKode row.
                    If IdKode = 0 Then
                        SkipEvents = True
                        ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("NamaBarang"), DataAccess2.ExecuteScalarString("SELECT NamaBarang FROM Barang WHERE Id = '" & IdBarang.ToString() & "'"))
                        SkipEvents = True
                        ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("idSatuan"), DataAccess2.ExecuteScalarInt("SELECT idSatuan FROM Barang WHERE Id = '" & IdBarang.ToString() & "'"))
                        ' Written without SkipEvents, so the colJumlah branch runs and computes
                        ' totals for the row.
                        ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Jumlah"), 1)
                    Else
                        SkipEvents = True
                        ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("NamaBarang"), DataAccess2.ExecuteScalarString("SELECT NamaBarang FROM BarangKode WHERE Id = '" & IdKode.ToString() & "'"))
                        SkipEvents = True
                        ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("idSatuan"), DataAccess2.ExecuteScalarInt("SELECT idSatuan FROM BarangKode WHERE Id = '" & IdKode.ToString() & "'"))
                        ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Jumlah"), DataAccess2.ExecuteScalarInt("SELECT Isi FROM BarangKode WHERE Id = '" & IdKode.ToString() & "'"))
                    End If
                    ' The table name is prefixed with MainMenuHelper.EditionName; Load calls
                    ' MainMenuHelper.GetEditionName before the grid is shown. This write and the
                    ' Harga write below run the colPajak and colHarga branches, which fill
                    ' HargaPajak and the totals.
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Pajak"), DataAccess2.ExecuteScalarDecimal("SELECT Pajak FROM " & MainMenuHelper.EditionName & "Barang WHERE Id = '" & IdBarang.ToString() & "'"))
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Harga"), DataAccess2.ExecuteScalarFloat("SELECT HargaJual FROM Barang WHERE Id = '" & IdBarang.ToString() & "'"))
                Else
                    ' No product: name and unit are emptied and tax and price set to 0, each write
                    ' skipped by the flag.
                    SkipEvents = True
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("NamaBarang"), DBNull.Value)
                    SkipEvents = True
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("idSatuan"), DBNull.Value)
                    SkipEvents = True
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Pajak"), 0)
                    SkipEvents = True
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Harga"), 0)
                    ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("HargaPajak"), 0)
                End If
                ' Moves the user to the quantity cell and commits the row, which runs ValidateRow.
                ViewReporting.FocusedColumn = ViewReporting.Columns("Jumlah")
                ViewReporting.UpdateCurrentRow()
            ElseIf e.Column.Name = "colJumlah" Then
                HitungTotal()
            ElseIf e.Column.Name = "colPajak" Then
                PersenPajak = AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("Pajak")), 8)
                ' Price with tax from the stored price: Harga 100 and Pajak 10 give 100 + 100 ×
                ' 0.10 = 110.
                HargaHitung = AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("Harga")), 8) + AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("Harga")), 8) * (PersenPajak / 100)
                SkipEvents = True
                ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("HargaPajak"), HargaHitung)
                HitungTotal()
            ElseIf e.Column.Name = "colHarga" Then
                PersenPajak = AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("Pajak")), 8)
                ' Same formula, with the new value from the event: Harga 200 and Pajak 10 give
                ' HargaPajak 220.
                HargaHitung = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (PersenPajak / 100)
                SkipEvents = True
                ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("HargaPajak"), HargaHitung)
                HitungTotal()
            ElseIf e.Column.Name = "colHargaPajak" Then
                PersenPajak = AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(e.RowHandle, ViewReporting.Columns("Pajak")), 8)
                ' Reverse formula: HargaPajak 110 and Pajak 10 give Harga 110 / 1.10 = 100. The
                ' flag stops this write from running the colHarga branch and recomputing
                ' HargaPajak.
                HargaHitung = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1D + PersenPajak / 100)
                SkipEvents = True
                ViewReporting.SetRowCellValue(e.RowHandle, ViewReporting.Columns("Harga"), HargaHitung)
                HitungTotal()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kesalahan : " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the focused row, so it depends on the edited row being the focused one. Jumlah 3,
    ''' Harga 100, Pajak 10 give SubTotal 300, NilaiPajak 30 and Total 330. The flag is set before
    ''' each write so none of them triggers another recalculation.
    ''' </summary>
    Private Sub HitungTotal()
        Try
            Dim SubTotal As Decimal = Nothing
            Dim NilaiPajak As Decimal = Nothing
            Dim Total As Decimal = Nothing
            SubTotal = AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("Jumlah")), 8) * AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("Harga")), 8)
            NilaiPajak = SubTotal * (AppHelper.ParseRoundedDecimal(ViewReporting.GetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("Pajak")), 8) / 100)
            Total = SubTotal + NilaiPajak
            SkipEvents = True
            ViewReporting.SetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("SubTotal"), SubTotal)
            SkipEvents = True
            ViewReporting.SetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("NilaiPajak"), NilaiPajak)
            SkipEvents = True
            ViewReporting.SetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("Total"), Total)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kesalahan hitung : " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the grid from showing its own dialog when ValidateRow rejects a row.
    ''' </summary>
    Private Sub ViewReporting_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles ViewReporting.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Runs when a row is committed; each GridHelper check inspects one column and reports through
    ''' e.
    ''' </summary>
    Private Sub ViewReporting_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles ViewReporting.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)
            GridHelper.ValidateNonZeroInteger(View, "idBarang", e)
            GridHelper.ValidateNonEmptyString(View, "NamaBarang", e)
            GridHelper.ValidateNonZeroInteger(View, "idSatuan", e)
            GridHelper.ValidateColumnNotEmpty(View, "Pajak", e, True)
            GridHelper.ValidateNonZeroDecimal(View, "Jumlah", e)
            GridHelper.ValidateColumnNotEmpty(View, "NilaiPajak", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Harga", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "HargaPajak", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "SubTotal", e, True)
            GridHelper.ValidateColumnNotEmpty(View, "Total", e, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Delete key uses the same confirmation and delete helper as the delete button.
    ''' </summary>
    Private Sub GridRF_KeyDown(sender As Object, e As KeyEventArgs) Handles GridRF.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Hapus data yang dipilih?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(ViewReporting, FieldFilterValuesStruktur, NamaKolomKunci)
        End If
    End Sub
#Region "Simpan"
    ''' <summary>
    ''' Context menu Save, Delete, New, Select all and Clear selection reuse the bar commands or
    ''' call the grid directly.
    ''' </summary>
    Private Sub MenuSimpan_Click(sender As Object, e As EventArgs) Handles MenuSimpan.Click
        BarButtonItem1_ItemClick(Nothing, Nothing)
    End Sub
#End Region
#Region "Hapus"
    Private Sub MenuHapus_Click(sender As Object, e As EventArgs) Handles MenuHapus.Click
        btnHapusRecord_ItemClick(Nothing, Nothing)
    End Sub
#End Region
#Region "Baru"
    Private Sub MenuBaru_Click(sender As Object, e As EventArgs) Handles MenuBaru.Click
        ViewReporting.AddNewRow()
    End Sub
#End Region
#Region "SelectAll"
    Private Sub MenuPilihSemua_Click(sender As Object, e As EventArgs) Handles MenuPilihSemua.Click
        ViewReporting.SelectAll()
    End Sub


    Private Sub MenuBatalPilih_Click(sender As Object, e As EventArgs) Handles MenuBatalPilih.Click
        ViewReporting.ClearSelection()
    End Sub
#End Region
    Private Sub BarBtnTambah_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnTambah.ItemClick
        ViewReporting.AddNewRow()
    End Sub

    ''' <summary>
    ''' New rows start with Diskon at 0.
    ''' </summary>
    Private Sub ViewReporting_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles ViewReporting.InitNewRow
        ViewReporting.SetRowCellValue(ViewReporting.FocusedRowHandle, ViewReporting.Columns("Diskon"), 0)
    End Sub

    ''' <summary>
    ''' Only for the idBarang search lookup: columns are built when the editor opens so the first
    ''' column, the Id from the Tag query, can be hidden, then the popup is sized to fit.
    ''' </summary>
    Private Sub ViewReporting_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles ViewReporting.ShownEditor
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If View.FocusedColumn.FieldName = "idBarang" Then
                If TypeOf View.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim searchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit = CType(View.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                    searchLookUpEdit.Properties.PopulateViewColumns()
                    'wajib  PopulateViewColumns biar kebaca semua kolom id nya, Hide Id-nya
                    searchLookUpEdit.Properties.View.Columns(0).Visible = False
                    searchLookUpEdit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                    searchLookUpEdit.Properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F5 adds a row, F6 saves and reloads, F7 deletes the selected rows after
    ''' confirmation.
    ''' </summary>
    Private Sub XtraFormKir_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            BarBtnTambah_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            BarButtonItem1_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            btnHapusRecord_ItemClick(Nothing, Nothing)
        End If
    End Sub
End Class
