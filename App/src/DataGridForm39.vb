' Shows the rows of one table in a DevExpress grid and lets the user add, edit, delete, paste and
' save them, asking about unsaved changes before the form closes. On Load it checks a feature
' permission, reads the table schema into kayitlariListele and sets column captions in it. It then
' builds the query text ara, fills the grid through Listele, applies the column layout and focuses
' the row that matches the key passed to the constructor. Deleted rows are collected in sil until
' Kaydet passes them, with the schema and field lists, to GridHelper.SaveModifiedGridRows. Listele
' clears sil on every reload. On close, FormClosing asks about saving first, and then FormClosed
' refreshes whichever lookup editor or repository the caller supplied.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm39
    'Formla birlikte gelen edit ve tablo adı değişkenleri
    Private duzenleEditAdi As LookUpEdit
    'sql ile ilgili
    Private tabloAdi As String = "tblzzulkeler"
    Private kayitlariListele As ProcessingState.ColumnLists = Nothing
    Private alanlar As List(Of String) = New List(Of String)
    Private EditKolonAdi As String
    ''' <summary>
    ''' Name of the key column, "Id" by default; it locates the row to focus on open and identifies
    ''' deleted rows and rows to save.
    ''' </summary>
    Private duzenlenecekKolon As String
    Private katalogSayfanizinKodu As String
    ''' <summary>
    ''' Holds the constructor's tbl value; Load focuses the row whose key column equals it, unless
    ''' it is "Kullanıcı".
    ''' </summary>
    Private guid As String
    ''' <summary>
    ''' Set in Load to "Ara" followed by the table name, so "Aratblzzulkeler" here; it is both the
    ''' first part of ara and an argument of the save call.
    ''' </summary>
    Private KayitlarinResimleri As String
    Private ara As String
    Private varsayilanDurum As String
    Private secilenKayit As String
    Private kolon As List(Of String) = New List(Of String)
    Private yazi As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows deleted in the grid but not yet saved; FormClosing checks it, Kaydet passes it
    ''' to the save helper and Listele empties it.
    ''' </summary>
    Private sil As List(Of String) = New List(Of String)
    Private etiketler As List(Of String) = New List(Of String)
    Private kumeler As List(Of String) = New List(Of String)
    Private _tabloAdi As RepositoryItemLookUpEdit
    Private numericText As RepositoryItemTextEdit
    ''' <summary>
    ''' Set when Load closes the form for a missing permission, so FormClosing skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Private dahaOnceKapatildi As Boolean = False

    ''' <summary>
    ''' btns sets whether the find-panel bar item is shown and vod_etkinlik does the same for the
    ''' auto-filter item; dzn_edit and dzn_tbl are the caller's editors to refresh on close.
    ''' </summary>
    Public Sub New(Optional dgm As String = "Id", Optional frmAdi As String = "", Optional tbl As String = "-1", Optional btns As Boolean = True, Optional vod_etkinlik As Boolean = True, Optional ael_ekstraellik As Boolean = True, Optional dzn_edit As LookUpEdit = Nothing, Optional dzn_tbl As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        Me.duzenlenecekKolon = dgm
        If frmAdi.Length > 0 Then Text = frmAdi
        duzenleEditAdi = dzn_edit
        _tabloAdi = dzn_tbl
        Me.guid = tbl
        ' This sets only whether the bar items are visible; Load applies their checked state to
        ' the grid by calling pencere_Checked and filtreSatiri_Checked.
        If btns Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If vod_etkinlik Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Runs after FormClosing has allowed the close: it stores the window bounds, then refreshes
    ''' the caller's lookup editor and repository so rows saved here show up there.
    ''' </summary>
    Private Sub SifreForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If duzenleEditAdi IsNot Nothing Then GridHelper.RefreshLookUpValue(duzenleEditAdi)
        If Not _tabloAdi Is Nothing Then GridHelper.InitLookUpRepository(_tabloAdi)
    End Sub

    Private Sub arama_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If dahaOnceKapatildi Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(DataView, sil) Then
                ' The default button is Button2 (No), so pressing Enter does not save.
                Dim cevap = XtraMessageBox.Show(TranslationModule.Translate("Kapatmadan Önce Kolonlardaki Değişiklikleri Kaydetmek İster misiniz ?"), TranslationModule.Translate("Değişiklik Yapılmış"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If cevap = DialogResult.Yes Then
                    DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when ValidateRow rejects the row, and closing
                    ' is then cancelled so the user can correct it; Kaydet(False) skips the reload
                    ' because the form is going away.
                    If DataView.UpdateCurrentRow Then Kaydet(False) Else e.Cancel = True
                Else
                    ' No closes the form without saving; Cancel keeps it open.
                    If cevap = DialogResult.Cancel Then e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

#Region "Eklenen Ozellikler"
    ''' <summary>
    ''' Sets widths, bold headers and a numeric editor; if any named column is missing, the first
    ''' lookup to fail throws and the empty Catch skips the remaining steps.
    ''' </summary>
    Private Sub gridLayoutOptions(sender As GridView)
        Try
            DataView.Columns("Id").Visible = False
            DataView.Columns("StokAdi").Width = 50
            DataView.Columns("StokKodu").Width = 190
            DataView.Columns("StokMiktari").Width = 100
            DataView.Columns("SiraNo").Width = 80
            DataView.Columns("EtiketListesi").Width = 200

            'Genişlik atamalarından sonra bunlar yapılsa görüntü daha ideal hale geliyor.
            GridHelper.MakeColumnHeaderBold(DataView, "StokAdi")
            GridHelper.MakeColumnHeaderBold(DataView, "StokKodu")

            numericText = GridHelper.CreatePrecisionTextEdit(0, 2)
            ' The repository item is registered with the grid before it is assigned as the
            ' column's editor.
            DataGrid.RepositoryItems.Add(numericText)
            DataView.Columns("StokMiktari").ColumnEdit = numericText

            GridHelper.FormatNumericColumnDecimals(DataView, "StokMiktari", 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: permission check, saved bounds, schema, captions, query text, data load,
    ''' layout, toggle sync, then focus on the requested row.
    ''' </summary>
    Private Sub allColumnsSetup(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(213, "Licans Değişkeni") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Etkinlik sadece 3 kademeli lisans içeriğine dahil bir özelliktir...") & 213 & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                dahaOnceKapatildi = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 795, 470)

            ' When the schema has no Fields the user is warned and Close is requested.
            kayitlariListele = DataAccess2.GetTableSchema(tabloAdi)
            If kayitlariListele.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Kolon bilgileri doğru ayarlanmamış.. Baştan ayarlamadan çalıştırmak zorlaşır."), TranslationModule.Translate("Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Captions are written into the schema object, and ApplyColumnLayout reads them from
            ' there later.
            GridHelper.SetColumnLayoutValue("StokAdi", "Stok Adı", kayitlariListele)
            GridHelper.SetColumnLayoutValue("StokKodu", "Sıra No", kayitlariListele)
            GridHelper.SetColumnLayoutValue("StokMiktari", "Stok Miktarı", kayitlariListele)
            GridHelper.SetColumnLayoutValue("SiraNo", "Eğitim Sertifikası Görsel", kayitlariListele)
            GridHelper.SetColumnLayoutValue("EtiketListesi", "Etiket Listesi", kayitlariListele)
            KayitlarinResimleri = "Ara" & tabloAdi
            varsayilanDurum = String.Empty
            secilenKayit = "StokAdi"
            ' ara is the data-source name that Listele passes to FillDataTable.
            ara = DataAccess.JoinNonEmpty(KayitlarinResimleri, varsayilanDurum, secilenKayit)

            ' Loads the data before ApplyColumnLayout so the layout has grid columns to act on.
            Listele()

            GridHelper.ApplyColumnLayout(DataView, kayitlariListele, alanlar)

            ' kolon and yazi get one blank string per entry of alanlar, which ApplyColumnLayout
            ' has just filled; kolon is passed to the save call.
            kolon = DataAccess.CreateBlankStrings(alanlar.Count)
            yazi = DataAccess.CreateBlankStrings(alanlar.Count)

            DataView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers with Nothing copies the bar items' current checked state to the
            ' find panel and the auto-filter row.
            pencere_Checked(Nothing, Nothing)
            filtreSatiri_Checked(Nothing, Nothing)

            gridLayoutOptions(DataView)
            ' Forces the grid to create its rows before FocusRowByValue searches them for the key.
            DataGrid.ForceInitialize()
            If guid <> "Kullanıcı" Then GridHelper.FocusRowByValue(DataView, guid, duzenlenecekKolon)

        Catch exxp As Exception
            GridHelper.ShowTimedAlert(exxp.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so it happens even when a step above throws.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub Listele()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) 'Bekleyin Formunu açar
            ' A reload replaces the data source, which drops unsaved deletions, so their keys are
            ' cleared to match.
            sil.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(ara, "Liste")
        Catch
        Finally
            ' The wait form is closed in Finally, so it never stays open after a load error.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick 'Yenile Butonu
        Listele()
    End Sub

    ''' <summary>
    ''' Deletion asks for confirmation, then removes the selected rows from the grid and records
    ''' their keys in sil; the database changes only when Kaydet runs.
    ''' </summary>
    Private Sub biSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearMarkedItem.ItemClick
        Try
            Dim cevap = XtraMessageBox.Show(TranslationModule.Translate("Seçtiğiniz satır silinsin mi ?"), TranslationModule.Translate("Kayıt Silme Kontrolü"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If cevap <> DialogResult.Yes Then
                Exit Sub
            Else
                GridHelper.CollectAndDeleteSelectedRows(DataView, sil, duzenlenecekKolon)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and print-preview items open the preview.
    ''' </summary>
    Private Sub biYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    Private Sub pencere_Checked(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub filtreSatiri_Checked(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the cell being edited and UpdateCurrentRow posts the row, which triggers
    ''' validation; the data is saved and reloaded only if the row passes.
    ''' </summary>
    Private Sub biGuncelle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow Then Kaydet(True)
    End Sub

    Private Sub Kaydet(yenile As Boolean)
        Try
            ' The save button is disabled to stop a second save from starting during this one, and
            ' Finally turns it back on even if the save throws.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, tabloAdi, KayitlarinResimleri, duzenlenecekKolon, kayitlariListele, alanlar, kolon, sil, Nothing, Nothing, False) Then
                ' The grid is reloaded only when the helper reports success, so failed edits stay
                ' on screen.
                If yenile Then Listele()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction hides the grid's built-in error dialog; the row stays invalid and keeps focus
        ' until it is fixed.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim gorunum As GridView = CType(sender, GridView)
            ' StokAdi, StokKodu and StokMiktari must be filled in before a row can be posted.
            GridHelper.ValidateColumnNotEmpty(gorunum, "StokAdi", e, True)
            GridHelper.ValidateColumnNotEmpty(gorunum, "StokKodu", e, True)
            GridHelper.ValidateColumnNotEmpty(gorunum, "StokMiktari", e, True)
        Catch
        End Try
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key on the grid follows the same confirm-and-collect path as the delete bar
        ' item.
        If e.KeyCode = Keys.Delete Then
            Dim cevap = XtraMessageBox.Show(TranslationModule.Translate("Seçtiğiniz satır silinsin mi ?"), TranslationModule.Translate("Kayıt Silme Kontrolü"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If cevap <> DialogResult.Yes Then
                Exit Sub
            Else
                GridHelper.CollectAndDeleteSelectedRows(DataView, sil, duzenlenecekKolon)
            End If

        End If
    End Sub

#Region "Butonları hazırla"

    Private Sub updatebtn(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        biGuncelle_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The ReloadMenuItem click runs the delete confirmation, not a reload.
    ''' </summary>
    Private Sub biDelete(sender As Object, e As EventArgs) Handles ReloadMenuItem.Click
        biSil_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub biAddNewRow(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub biSelectAll(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub biClearSelection(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

#End Region

#Region "BarManager"
    Private Sub bi_SatirEkle(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            ' New rows start with StokMiktari 0 and SiraNo 1.
            DataView.SetRowCellValue(e.RowHandle, "StokMiktari", 0)
            DataView.SetRowCellValue(e.RowHandle, "SiraNo", 1)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Form shortcuts: F5 adds a row, F6 saves and F7 deletes the selected rows.
    ''' </summary>
    Private Sub arama_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            bi_SatirEkle(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            biGuncelle_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            biSil_ItemClick(Nothing, Nothing)
        End If


    End Sub

    Private Sub biYapisttir(sender As Object, e As ItemClickEventArgs) Handles RunItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Yapıştırmak istediğinizden eminmisiniz ?"), TranslationModule.Translate("Eminmisiniz"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' Reads the integer list stored under "Pano1" and processes it; on success the grid is
            ' reloaded so the pasted records appear.
            If PostingService.ProcessIdsWithProgress(DataAccess.ReadIntList("Pano1"), Nothing) Then
                ReloadItem_ItemClick(Nothing, Nothing)
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Pano İçeriği Başarıyla Yapıştırıldı"), 5000)
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Değer Atanması Başarısız Oldu"), 10000)
            End If
        Catch
        End Try
    End Sub

#End Region

    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' When the focused column's Tag is an Integer, its absolute value limits text length;
            ' for example, a Tag of -40 gives a MaxLength of 40.
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is TextEdit Then
                Dim editor = CType(DataView.ActiveEditor, TextEdit)
                editor.Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Stok Kolonu Bir Hatayla Karşılaştı: " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub biResimEkle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FormatValueItem.ItemClick
        Try
            Dim EtiketListeData As String = String.Empty
            ' A DBNull cell is treated as an empty string, so the file dialog opens with no
            ' starting value.
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("EtiketListesi")) IsNot DBNull.Value Then
                EtiketListeData = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("EtiketListesi")))
            End If
            ' Whatever the file browser returns is written into EtiketListesi of the focused row
            ' as an unsaved edit.
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("EtiketListesi"), AppHelper.BrowseForExistingFile(EtiketListeData, False, String.Empty))
        Catch
        End Try
    End Sub

#End Region
#Region "Yeni Nesneler"
    ''' <summary>
    ''' The context menu item runs the same file-browse step as the bar item.
    ''' </summary>
    Private Sub biResimEkleMenu_Click(sender As Object, e As EventArgs) Handles FormatMenuItem.Click
        biResimEkle_ItemClick(Nothing, Nothing)
    End Sub

#End Region
End Class
