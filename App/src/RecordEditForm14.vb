' Edits one existing konversiuny record, chosen by the id passed to the constructor. On load it
' binds three search-lookup editors to active instocklist rows and shows the record's stored items
' in them. It also reads up to five linked alihsatu row ids, each with a slot flag, and collects
' the salinansatuan ids those rows point to. Saving validates the choices and asks for
' confirmation. It then uses one SQL transaction to point each linked alihsatu row and the
' matching konversiuny columns at the newly chosen items and their units, and sends notices for
' the gathered ids. Select_Namabarang must run before SimpanKonversi, because saving compares
' against the fields it fills.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class RecordEditForm14
    ''' <summary>
    ''' Ids whose notices are sent after a successful save. Load adds the salinansatuan ids of the
    ''' linked alihsatu rows. Save adds the ids in stockbaru1..5 for every slot it rewrites.
    ''' Contains checks keep later additions unique.
    ''' </summary>
    Dim ListPemakaianKodeUnit As New List(Of Integer)
    ''' <summary>
    ''' Unit (salinansatuan) ids of the items chosen for alihsatu slots 2 to 5, filled by
    ''' AmbilBarang during save; slot 1 uses the local idSatuan instead.
    ''' </summary>
    Dim satuanbaru2 As Integer = 0
    Dim satuanbaru3 As Integer = 0
    Dim satuanbaru4 As Integer = 0
    Dim satuanbaru5 As Integer = 0
    ''' <summary>
    ''' The konversiunyt_id of the record being edited. Every konversiuny SELECT and UPDATE filters
    ''' on it, and it is passed to SetMode after a save.
    ''' </summary>
    Dim buky As Integer
    ''' <summary>
    ''' salinansatuan_id of the alihsatu_id1 row as read at load; save compares it with stockbaru1
    ''' to decide whether slot 1 is rewritten.
    ''' </summary>
    Dim mengolah_id As Integer = 0
    ''' <summary>
    ''' salinansatuan_id of the alihsatu rows for slots 2 to 5 as read at load; each stays 0 when
    ''' its alihsatu id is 0.
    ''' </summary>
    Dim stocklama2 As Integer = 0
    Dim stocklama4 As Integer = 0
    Dim stocklama3 As Integer = 0
    Dim stocklama5 As Integer = 0
    ''' <summary>
    ''' Item (instocklist) ids that AmbilBarang returns for slots 1 to 5 during save, read from
    ''' whichever lookup the slot flag selects.
    ''' </summary>
    Dim stockbaru1 As Integer = 0
    Dim stockbaru2 As Integer = 0
    Dim stockbaru4 As Integer = 0
    Dim stockbaru3 As Integer = 0
    Dim stockbaru5 As Integer = 0
    ''' <summary>
    ''' Shared SQL text buffer. Every method overwrites it before use, so no value is meant to carry
    ''' from one call to the next.
    ''' </summary>
    Dim tabelutama As String
    ''' <summary>
    ''' Item ids stored in the record at load. Field 1 is shown in txt_namabarang3, 2 in
    ''' txt_namabarang2 and 3 in txt_namabarang1, so the numbering runs in reverse across the
    ''' controls.
    ''' </summary>
    Dim instocklist_id1 As Integer
    Dim instocklist_id2 As Integer
    Dim instocklist_id3 As Integer
    ''' <summary>
    ''' Slot flags read from the record. AmbilBarang maps 1, 2 and 3 to txt_namabarang3,
    ''' txt_namabarang2 and txt_namabarang1; any other value yields no item. ValidasiInput treats
    ''' the value 3 as needing the third lookup.
    ''' </summary>
    Dim tandaalihsatu1 As Integer
    ''' <summary>
    ''' Linked alihsatu row ids; a value of 0 means the slot is unused and both load and save skip
    ''' it.
    ''' </summary>
    Dim alihsatu_id1 As Integer
    Dim tandaalihsatu2 As Integer
    Dim alihsatu_id2 As Integer
    Dim tandaalihsatu3 As Integer
    Dim alihsatu_id3 As Integer
    Dim tandaalihsatu4 As Integer
    Dim alihsatu_id4 As Integer
    Dim tandaalihsatu5 As Integer
    Dim alihsatu_id5 As Integer
    ''' <summary>
    ''' Reader shared by the two record queries in Select_Namabarang; each query replaces it.
    ''' </summary>
    Dim crUpDel As SqlDataReader
    ''' <summary>
    ''' Unit code of the alihsatu_id1 row's unit, read at load and cleared to empty if that read
    ''' fails.
    ''' </summary>
    Dim kodesatuan As String
    ''' <summary>
    ''' salinansatuanitem_id of the alihsatu_id1 row, read at load and reset to 0 if that read
    ''' fails.
    ''' </summary>
    Dim detailsatuanbesar_idmaster As Integer = 0

    ''' <summary>
    ''' The caller passes the konversiunyt_id to edit; it is stored in buky before any load or save
    ''' runs.
    ''' </summary>
    Sub New(idKonversi As Integer)
        InitializeComponent()
        buky = idKonversi
    End Sub

    ''' <summary>
    ''' Loads the lookups and record state. The Finally translates the form's texts even when
    ''' loading fails, so the form is never left untranslated.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Select_Namabarang()
            bt_ExecuteKonversi_Click()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub bt_ExecuteKonversi_Click()
        Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the three lookups, loads the record's items and slot data, and gathers the unit ids of
    ''' the linked alihsatu rows. Every later save decision depends on the fields set here.
    ''' </summary>
    Private Sub Select_Namabarang()
        Try
            ' Starts from zeros so that a record with no row leaves every slot marked unused, the
            ' same as the failure path below.
            instocklist_id1 = 0
            instocklist_id2 = 0
            instocklist_id3 = 0
            tandaalihsatu1 = 0
            alihsatu_id1 = 0
            tandaalihsatu2 = 0
            alihsatu_id2 = 0
            tandaalihsatu3 = 0
            alihsatu_id3 = 0
            tandaalihsatu4 = 0
            alihsatu_id4 = 0
            tandaalihsatu5 = 0
            alihsatu_id5 = 0
            ' All three lookups use the same query of active items (statusinstocklist = 1). The ID
            ' column is the bound value, and the label column is built by FormatLabelText.
            txt_namabarang3.Tag = "SELECT instocklist.instocklist_id AS 'ID', " & DataAccess.FormatLabelText("masterproduksi.namaitemproduksi", "namaitemproduksi", False) & " FROM instocklist LEFT JOIN masterproduksi ON instocklist.masterproduksi_id = masterproduksi.masterproduksi_id WHERE instocklist.statusinstocklist = 1"
            GridHelper.BindSearchLookUpFromDatabase(txt_namabarang3, txt_namabarang3.Properties.View, CStr(txt_namabarang3.Tag), "ID", "Nama Barang", String.Empty, True, True)
            txt_namabarang2.Tag = "SELECT instocklist.instocklist_id AS 'ID', " & DataAccess.FormatLabelText("masterproduksi.namaitemproduksi", "namaitemproduksi", False) & " FROM instocklist LEFT JOIN masterproduksi ON instocklist.masterproduksi_id = masterproduksi.masterproduksi_id WHERE instocklist.statusinstocklist = 1"
            GridHelper.BindSearchLookUpFromDatabase(txt_namabarang2, txt_namabarang2.Properties.View, CStr(txt_namabarang2.Tag), "ID", "Nama Barang", String.Empty, True, True)
            txt_namabarang1.Tag = "SELECT instocklist.instocklist_id AS 'ID', " & DataAccess.FormatLabelText("masterproduksi.namaitemproduksi", "namaitemproduksi", False) & " FROM instocklist LEFT JOIN masterproduksi ON instocklist.masterproduksi_id = masterproduksi.masterproduksi_id WHERE instocklist.statusinstocklist = 1"
            GridHelper.BindSearchLookUpFromDatabase(txt_namabarang1, txt_namabarang1.Properties.View, CStr(txt_namabarang1.Tag), "ID", "Nama Barang", String.Empty, True, True)
            ' Any failure while reading the record resets all slots to 0, so save then treats
            ' every alihsatu slot as unused. CInt on a DBNull column is one such failure.
            Try
                tabelutama = "SELECT * FROM konversiuny WHERE konversiunyt_id = " & buky.ToString
                crUpDel = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, tabelutama, True)
                If crUpDel.HasRows Then
                    ' Only the first matching row is used.
                    crUpDel.Read()
                    instocklist_id1 = CInt(crUpDel("instocklist_id1"))
                    instocklist_id2 = CInt(crUpDel("instocklist_id2"))
                    instocklist_id3 = CInt(crUpDel("instocklist_id3"))
                    ' Setting EditValue raises the EditValueChanged handlers below, which fill
                    ' that slot's detail boxes from the database.
                    txt_namabarang3.EditValue = instocklist_id1
                    txt_namabarang2.EditValue = instocklist_id2
                    ' The third item is optional; a stored 0 leaves txt_namabarang1 empty.
                    If instocklist_id3 > 0 Then txt_namabarang1.EditValue = instocklist_id3
                    tandaalihsatu1 = CInt(crUpDel("tandaalihsatu1"))
                    alihsatu_id1 = CInt(crUpDel("alihsatu_id1"))
                    tandaalihsatu2 = CInt(crUpDel("tandaalihsatu2"))
                    alihsatu_id2 = CInt(crUpDel("alihsatu_id2"))
                    tandaalihsatu3 = CInt(crUpDel("tandaalihsatu3"))
                    alihsatu_id3 = CInt(crUpDel("alihsatu_id3"))
                    tandaalihsatu4 = CInt(crUpDel("tandaalihsatu4"))
                    alihsatu_id4 = CInt(crUpDel("alihsatu_id4"))
                    tandaalihsatu5 = CInt(crUpDel("tandaalihsatu5"))
                    alihsatu_id5 = CInt(crUpDel("alihsatu_id5"))
                End If
            Catch
                instocklist_id1 = 0
                instocklist_id2 = 0
                instocklist_id3 = 0
                tandaalihsatu1 = 0
                alihsatu_id1 = 0
                tandaalihsatu2 = 0
                alihsatu_id2 = 0
                tandaalihsatu3 = 0
                alihsatu_id3 = 0
                tandaalihsatu4 = 0
                alihsatu_id4 = 0
                tandaalihsatu5 = 0
                alihsatu_id5 = 0
            End Try
            ' Slot 1 also reads the unit code and the item id of the alihsatu row. Its unit id
            ' goes into mengolah_id and the notice list.
            If alihsatu_id1 > 0 Then
                Try
                    tabelutama = "SELECT alihsatu.salinansatuan_id, salinansatuan.kodesatuan, alihsatu.salinansatuanitem_id FROM alihsatu LEFT JOIN salinansatuan ON alihsatu.salinansatuan_id = salinansatuan.salinansatuan_id WHERE alihsatu.alihsatu_id = " & alihsatu_id1.ToString
                    crUpDel = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, tabelutama, True)
                    If crUpDel.HasRows Then
                        crUpDel.Read()
                        mengolah_id = CInt(crUpDel("salinansatuan_id"))
                        kodesatuan = CStr(crUpDel("kodesatuan"))
                        detailsatuanbesar_idmaster = CInt(crUpDel("salinansatuanitem_id"))
                        ListPemakaianKodeUnit.Add(mengolah_id)
                    End If
                Catch
                    mengolah_id = 0
                    kodesatuan = String.Empty
                    detailsatuanbesar_idmaster = 0
                End Try
            End If
            ' Slots 2 to 5 need only the unit id of their alihsatu row. Each is read through the
            ' shared DataAccess.Connection and added to the list once.
            If alihsatu_id2 > 0 Then
                tabelutama = "SELECT salinansatuan_id FROM alihsatu WHERE alihsatu_id = " & alihsatu_id2.ToString
                stocklama2 = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                If Not ListPemakaianKodeUnit.Contains(stocklama2) Then ListPemakaianKodeUnit.Add(stocklama2)
            End If
            If alihsatu_id3 > 0 Then
                tabelutama = "SELECT salinansatuan_id FROM alihsatu WHERE alihsatu_id = " & alihsatu_id3.ToString
                stocklama3 = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                If Not ListPemakaianKodeUnit.Contains(stocklama3) Then ListPemakaianKodeUnit.Add(stocklama3)
            End If
            If alihsatu_id4 > 0 Then
                tabelutama = "SELECT salinansatuan_id FROM alihsatu WHERE alihsatu_id = " & alihsatu_id4.ToString
                stocklama4 = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                If Not ListPemakaianKodeUnit.Contains(stocklama4) Then ListPemakaianKodeUnit.Add(stocklama4)
            End If
            If alihsatu_id5 > 0 Then
                tabelutama = "SELECT salinansatuan_id FROM alihsatu WHERE alihsatu_id = " & alihsatu_id5.ToString
                stocklama5 = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                If Not ListPemakaianKodeUnit.Contains(stocklama5) Then ListPemakaianKodeUnit.Add(stocklama5)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The button is disabled during the save to block a second click, and the Finally re-enables
    ''' it on every path. After a successful save the registered editor form gets SetMode(buky) and
    ''' the grid form is refreshed with its filter kept, then this form closes.
    ''' </summary>
    Private Sub btn_masterkonversiunyt_Click(sender As Object, e As EventArgs) Handles btn_masterkonversiunyt.Click
        Try
            btn_masterkonversiunyt.Enabled = False
            If SimpanKonversi() Then
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(buky)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                ServiceRegistry.GetEntryEditorForm3().SetMode(buky)
                Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            btn_masterkonversiunyt.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns False after showing a message at the first missing choice. The first two lookups are
    ''' always required. The third becomes required when a slot flag that can route to it (value 3)
    ''' is in play.
    ''' </summary>
    Private Function ValidasiInput() As Boolean
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(txt_namabarang3, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Barang pertama belum dipilih"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(txt_namabarang2, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Barang kedua belum dipilih"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' The check on tandaalihsatu1 runs whether or not alihsatu_id1 is set.
            If tandaalihsatu1 = 3 Then
                If Not GridHelper.ValidateSearchLookUpEdit(txt_namabarang1, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Barang ketiga belum dipilih"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            ' Flags 2 and 3 only count when alihsatu_id2 is set.
            If alihsatu_id2 > 0 Then
                If tandaalihsatu2 = 3 Or tandaalihsatu3 = 3 Then
                    If Not GridHelper.ValidateSearchLookUpEdit(txt_namabarang1, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate("Barang ketiga wajib dipilih untuk konversi ini"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            End If
            ' Flags 4 and 5 are checked with no guard on their alihsatu ids.
            If tandaalihsatu4 = 3 Or tandaalihsatu5 = 3 Then
                If Not GridHelper.ValidateSearchLookUpEdit(txt_namabarang1, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Barang ketiga wajib dipilih untuk satuan ini"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resolves a slot flag to a lookup. It returns that lookup's item id, the item's
    ''' salinansatuan_id and the control's name; SimpanKonversi uses the name as a konversiuny
    ''' column prefix. For example, slot 2 with txt_namabarang2 holding 15 gives idBarang 15 and
    ''' namaKontrol "txt_namabarang2". idSatuan is then item 15's unit id.
    ''' </summary>
    Private Sub AmbilBarang(slot As Integer, ByRef idBarang As Integer, ByRef idSatuan As Integer, ByRef namaKontrol As String)
        Try
            ' Outputs are reset first. An unknown slot, or a failure the empty Catch swallows,
            ' leaves 0 or partial values, which SimpanKonversi treats as not found.
            idBarang = 0
            idSatuan = 0
            namaKontrol = String.Empty
            If slot = 1 Then
                idBarang = CInt(txt_namabarang3.EditValue)
                namaKontrol = "txt_namabarang3"
            ElseIf slot = 2 Then
                idBarang = CInt(txt_namabarang2.EditValue)
                namaKontrol = "txt_namabarang2"
            ElseIf slot = 3 Then
                idBarang = CInt(txt_namabarang1.EditValue)
                namaKontrol = "txt_namabarang1"
            Else
                idBarang = 0
                idSatuan = 0
                namaKontrol = String.Empty
            End If
            ' The unit id is looked up only for a real item; it is read on DataAccess.Connection,
            ' outside any transaction.
            If idBarang > 0 Then
                tabelutama = "SELECT salinansatuan_id FROM instocklist WHERE instocklist_id = " & CStr(idBarang)
                idSatuan = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the transaction commits. Slots 1 to 5 are processed in order. Each
    ''' used slot resolves its item through AmbilBarang and rewrites its alihsatu row and
    ''' konversiuny columns when the item changed. Lookups that no slot rewrote are then synced
    ''' directly into instocklist_id1..3. Any resolution failure rolls back everything written so
    ''' far.
    ''' </summary>
    Private Function SimpanKonversi() As Boolean
        Dim cmd As SqlCommand
        Dim namaKontrol As String
        Try
            ' Saving is refused when MainMenuHelper.SentinelValue equals this fixed value, before
            ' any validation or prompt.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("Data tidak dapat disimpan saat ini"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not ValidasiInput() Then
                Return False
            End If
            ' Only Yes continues; No and Cancel both return False without touching the database.
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Simpan perubahan konversi?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                Return False
            End If
            Dim trans As SqlTransaction
            Dim ubah3, ubah1, ubah2 As Boolean
            ' A private connection and transaction keep every UPDATE below all-or-nothing. The
            ' unit-id reads go through DataAccess.Connection instead, so they are not part of this
            ' transaction.
            Dim conn As New SqlConnection(DataAccess.ConnectionString)
            cmd = New SqlCommand()
            If conn.State = ConnectionState.Closed Then conn.Open()
            trans = conn.BeginTransaction()
            cmd.Connection = conn
            cmd.Transaction = trans
            Try
                ' Each flag records that an alihsatu slot already wrote the konversiuny columns
                ' for that lookup. The direct sync at the end then skips that lookup.
                ubah1 = False
                ubah2 = False
                ubah3 = False
                namaKontrol = String.Empty
                Dim idSatuan As Integer = 0
                ' Example: tandaalihsatu1 = 2, and txt_namabarang2 holds item 15 with unit 4.
                ' AmbilBarang then returns 15, 4 and "txt_namabarang2". If mengolah_id differs
                ' from 15, ubah2 is set and alihsatu row alihsatu_id1 gets instocklist_id 15 and
                ' salinansatuan_id 4. konversiuny columns txt_namabarang2_id and
                ' txt_namabarang2_satuan are also set to 15 and 4.
                If alihsatu_id1 > 0 Then
                    AmbilBarang(tandaalihsatu1, stockbaru1, idSatuan, namaKontrol)
                    ' A missing item or unit aborts the whole save; Rollback undoes nothing yet
                    ' here, but for later slots it undoes earlier slots' writes.
                    If stockbaru1 = 0 Or idSatuan = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Barang pertama atau satuannya tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        trans.Rollback()
                        Return False
                    End If
                    ' VB's And evaluates both sides; namaKontrol is never Nothing because
                    ' AmbilBarang resets it to String.Empty.
                    If mengolah_id <> stockbaru1 And namaKontrol.Length > 0 Then
                        If namaKontrol = "txt_namabarang3" Then
                            ubah1 = True
                        ElseIf namaKontrol = "txt_namabarang2" Then
                            ubah2 = True
                        ElseIf namaKontrol = "txt_namabarang1" Then
                            ubah3 = True
                        End If
                        If Not ListPemakaianKodeUnit.Contains(stockbaru1) Then ListPemakaianKodeUnit.Add(stockbaru1)
                        tabelutama = "UPDATE alihsatu SET instocklist_id = " & stockbaru1.ToString & ", salinansatuan_id = " & idSatuan.ToString & " WHERE alihsatu_id = '" & alihsatu_id1.ToString & "'"
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                        ' The konversiuny column names are built from the control name plus a
                        ' suffix, so the table must have columns with exactly those names.
                        tabelutama = "UPDATE konversiuny SET " & namaKontrol & "_id = " & stockbaru1.ToString & ", " & namaKontrol & "_satuan = " & idSatuan.ToString & " WHERE konversiunyt_id = " & buky.ToString
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Slot 2 follows the slot 1 pattern but compares against stocklama2 and stores the
                ' unit in satuanbaru2.
                If alihsatu_id2 > 0 Then
                    AmbilBarang(tandaalihsatu2, stockbaru2, satuanbaru2, namaKontrol)
                    If stockbaru2 = 0 Or satuanbaru2 = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Barang kedua atau satuannya tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        trans.Rollback()
                        Return False
                    End If
                    If stocklama2 <> stockbaru2 And namaKontrol.Length > 0 Then
                        If namaKontrol = "txt_namabarang3" Then
                            ubah1 = True
                        ElseIf namaKontrol = "txt_namabarang2" Then
                            ubah2 = True
                        ElseIf namaKontrol = "txt_namabarang1" Then
                            ubah3 = True
                        End If
                        If Not ListPemakaianKodeUnit.Contains(stockbaru2) Then ListPemakaianKodeUnit.Add(stockbaru2)
                        tabelutama = "UPDATE alihsatu SET instocklist_id = " & stockbaru2.ToString & ", salinansatuan_id = " & satuanbaru2.ToString & " WHERE alihsatu_id = '" & alihsatu_id2.ToString & "'"
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                        tabelutama = "UPDATE konversiuny SET " & namaKontrol & " = " & stockbaru2.ToString & ", " & namaKontrol & "_satuan = " & satuanbaru2.ToString & " WHERE konversiunyt_id = " & buky.ToString
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Slot 3 follows the same pattern with stocklama3 and satuanbaru3.
                If alihsatu_id3 > 0 Then
                    AmbilBarang(tandaalihsatu3, stockbaru3, satuanbaru3, namaKontrol)
                    If stockbaru3 = 0 Or satuanbaru3 = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Barang kedua atau satuannya tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        trans.Rollback()
                        Return False
                    End If
                    If stocklama3 <> stockbaru3 And namaKontrol.Length > 0 Then
                        If namaKontrol = "txt_namabarang3" Then
                            ubah1 = True
                        ElseIf namaKontrol = "txt_namabarang2" Then
                            ubah2 = True
                        ElseIf namaKontrol = "txt_namabarang1" Then
                            ubah3 = True
                        End If
                        If Not ListPemakaianKodeUnit.Contains(stockbaru3) Then ListPemakaianKodeUnit.Add(stockbaru3)
                        tabelutama = "UPDATE alihsatu SET instocklist_id = " & stockbaru3.ToString & ", salinansatuan_id = " & satuanbaru3.ToString & " WHERE alihsatu_id = '" & alihsatu_id3.ToString & "'"
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                        tabelutama = "UPDATE konversiuny SET " & namaKontrol & "_id = " & stockbaru3.ToString & ", " & namaKontrol & "_satuan = " & satuanbaru3.ToString & " WHERE konversiunyt_id = " & buky.ToString
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Slot 4 follows the same pattern with stocklama4 and satuanbaru4.
                If alihsatu_id4 > 0 Then
                    AmbilBarang(tandaalihsatu4, stockbaru4, satuanbaru4, namaKontrol)
                    If stockbaru4 = 0 Or satuanbaru4 = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Barang ketiga atau satuannya tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        trans.Rollback()
                        Return False
                    End If
                    If stocklama4 <> stockbaru4 And namaKontrol.Length > 0 Then
                        If namaKontrol = "txt_namabarang3" Then
                            ubah1 = True
                        ElseIf namaKontrol = "txt_namabarang2" Then
                            ubah2 = True
                        ElseIf namaKontrol = "txt_namabarang1" Then
                            ubah3 = True
                        End If
                        If Not ListPemakaianKodeUnit.Contains(stockbaru4) Then ListPemakaianKodeUnit.Add(stockbaru4)
                        tabelutama = "UPDATE alihsatu SET instocklist_id = " & stockbaru4.ToString & ", salinansatuan_id = " & satuanbaru4.ToString & " WHERE alihsatu_id = '" & alihsatu_id4.ToString & "'"
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                        tabelutama = "UPDATE konversiuny SET " & namaKontrol & "_id = " & stockbaru4.ToString & ", " & namaKontrol & "_satuan = " & satuanbaru4.ToString & " WHERE konversiunyt_id = " & buky.ToString
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Slot 5 follows the same pattern with stocklama5 and satuanbaru5.
                If alihsatu_id5 > 0 Then
                    AmbilBarang(tandaalihsatu5, stockbaru5, satuanbaru5, namaKontrol)
                    If stockbaru5 = 0 Or satuanbaru5 = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Barang ketiga atau satuannya tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        trans.Rollback()
                        Return False
                    End If
                    If stocklama5 <> stockbaru5 And namaKontrol.Length > 0 Then
                        If namaKontrol = "txt_namabarang3" Then
                            ubah1 = True
                        ElseIf namaKontrol = "txt_namabarang2" Then
                            ubah2 = True
                        ElseIf namaKontrol = "txt_namabarang1" Then
                            ubah3 = True
                        End If
                        If Not ListPemakaianKodeUnit.Contains(stockbaru5) Then ListPemakaianKodeUnit.Add(stockbaru5)
                        tabelutama = "UPDATE alihsatu SET instocklist_id = " & stockbaru5.ToString & ", salinansatuan_id = " & satuanbaru5.ToString & " WHERE alihsatu_id = '" & alihsatu_id5.ToString & "'"
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                        tabelutama = "UPDATE konversiuny SET " & namaKontrol & "_id = " & stockbaru5.ToString & ", " & namaKontrol & "_satuan = " & satuanbaru5.ToString & " WHERE konversiunyt_id =" & buky.ToString
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                    End If
                End If
                ' Syncs the first lookup directly when no slot wrote it and its value differs from
                ' the stored instocklist_id1. Comparing an Integer with the Object EditValue needs
                ' late binding, so this file relies on Option Strict Off.
                If Not ubah1 And instocklist_id1 <> txt_namabarang3.EditValue Then
                    tabelutama = "SELECT salinansatuan_id FROM instocklist WHERE instocklist_id = " & txt_namabarang3.EditValue.ToString
                    idSatuan = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                    tabelutama = "UPDATE konversiuny SET instocklist_id1 = " & txt_namabarang3.EditValue.ToString & ", salinansatuan_id1 = " & idSatuan.ToString & " WHERE konversiunyt_id = " & buky.ToString
                    cmd.CommandText = tabelutama
                    cmd.ExecuteNonQuery()
                End If
                ' Same direct sync for the second lookup into instocklist_id2 and
                ' salinansatuan_id2.
                If Not ubah2 And instocklist_id2 <> txt_namabarang2.EditValue Then
                    tabelutama = "SELECT salinansatuan_id FROM instocklist WHERE instocklist_id = " & txt_namabarang2.EditValue.ToString
                    idSatuan = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                    tabelutama = "UPDATE konversiuny SET instocklist_id2 = " & txt_namabarang2.EditValue.ToString & ", salinansatuan_id2 = " & idSatuan.ToString & " WHERE konversiunyt_id = " & buky.ToString
                    cmd.CommandText = tabelutama
                    cmd.ExecuteNonQuery()
                End If
                ' The third lookup is optional. When it is filled and differs from the stored
                ' value, it is synced. When it is empty and no slot wrote it, both third columns
                ' are cleared to 0.
                If GridHelper.ValidateSearchLookUpEdit(txt_namabarang1, String.Empty, False, False) Then
                    If Not ubah3 And instocklist_id3 <> txt_namabarang1.EditValue Then
                        tabelutama = "SELECT salinansatuan_id FROM instocklist WHERE instocklist_id = " & txt_namabarang1.EditValue.ToString
                        idSatuan = DataAccess.QueryIntOnConnection(tabelutama, DataAccess.Connection, 30)
                        tabelutama = "UPDATE konversiuny SET instocklist_id3 = " & txt_namabarang1.EditValue.ToString & ", salinansatuan_id3 = " & idSatuan.ToString & " WHERE konversiunyt_id = " & buky.ToString
                        cmd.CommandText = tabelutama
                        cmd.ExecuteNonQuery()
                    End If
                ElseIf Not ubah3 Then
                    tabelutama = "UPDATE konversiuny SET instocklist_id3 = 0, salinansatuan_id3 = 0 WHERE konversiunyt_id = " & buky.ToString
                    cmd.CommandText = tabelutama
                    cmd.ExecuteNonQuery()
                End If
                ' Notices go out only after the commit, so they reflect stored data.
                trans.Commit()
                Dim i As Integer
                ' All gathered ids are joined with commas for one SendTextMessage call. A notice
                ' is sent per id only when FormLauncher.CodeChars(1) is "1".
                Dim daftarId As String = AppHelper.BuildInClauseFromIntegers(ListPemakaianKodeUnit, ",")
                SalesReports.SendTextMessage(daftarId, True, True)
                If CStr(FormLauncher.CodeChars(1)) = "1" Then
                    For i = 0 To ListPemakaianKodeUnit.Count - 1
                        SalesReports.SendRecordNotice(ListPemakaianKodeUnit(i), False)
                    Next
                End If
                GridHelper.ShowWarningNotice(String.Empty)
                Return True
            Catch ex As Exception
                trans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                conn.Close()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each time the popup opens, the first column (the ID) is hidden and the columns are
    ''' best-fitted. Errors are ignored.
    ''' </summary>
    Private Sub txt_namabarang3_Popup(sender As Object, e As EventArgs) Handles txt_namabarang3.Popup
        Try
            txt_namabarang3.Properties.View.Columns(0).Visible = False
            txt_namabarang3.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            txt_namabarang3.Properties.View.BestFitColumns()
            txt_namabarang3.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same popup setup for the second lookup.
    ''' </summary>
    Private Sub txt_namabarang2_Popup(sender As Object, e As EventArgs) Handles txt_namabarang2.Popup
        Try
            txt_namabarang2.Properties.View.Columns(0).Visible = False
            txt_namabarang2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            txt_namabarang2.Properties.View.BestFitColumns()
            txt_namabarang2.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same popup setup for the third lookup.
    ''' </summary>
    Private Sub txt_namabarang1_Popup(sender As Object, e As EventArgs) Handles txt_namabarang1.Popup
        Try
            txt_namabarang1.Properties.View.Columns(0).Visible = False
            txt_namabarang1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            txt_namabarang1.Properties.View.BestFitColumns()
            txt_namabarang1.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With a valid selection, this reads the item's joined instocklist, alihsatu, masterproduksi
    ''' and salinansatuan data and fills the five detail boxes for this lookup. The item's
    ''' tandaalihsatu goes into txt_nilaialihsatu3.Tag. Without one, the boxes are cleared and Tag
    ''' is set to "setne".
    ''' </summary>
    Private Sub txt_namabarang3_EditValueChanged(sender As Object, e As EventArgs) Handles txt_namabarang3.EditValueChanged
        Try
            If GridHelper.ValidateSearchLookUpEdit(txt_namabarang3, String.Empty, False, False) Then
                tabelutama = "SELECT " & DataAccess.BuildQualifiedPath("instocklist.masterproduksi_id", "inte") & " AS masterproduksi_id, " & DataAccess.BuildQualifiedPath("masterproduksi.namaitemproduksi", "setne") & " AS namaitemproduksi, " & DataAccess.BuildQualifiedPath("masterproduksi.kodepenjepit", "setne") & " AS kodepenjepit, " & DataAccess.BuildQualifiedPath("instocklist.maxstocklist", "inte") & " AS maxstocklist, " & DataAccess.BuildQualifiedPath("alihsatu.nilaialihsatu", "setne") & " AS nilaialihsatu1, " & DataAccess.BuildQualifiedPath("alihsatu.tandaalihsatu", "inte") & " AS tandaalihsatu1, " & DataAccess.BuildQualifiedPath("salinansatuan.kodesatuan", "inte") & " AS kodesatuan, " & DataAccess.BuildQualifiedPath("salinansatuan.namasatuanbesar", "inte") & " AS namasatuanbesar FROM instocklist LEFT JOIN alihsatu ON " & DataAccess.BuildQualifiedPath("instocklist.alihsatu_id", "inte") & " = alihsatu.alihsatu_id LEFT JOIN masterproduksi ON instocklist.masterproduksi_id = masterproduksi.masterproduksi_id LEFT JOIN salinansatuan ON alihsatu.salinansatuan_id = salinansatuan.salinansatuan_id WHERE " & DataAccess.BuildQualifiedPath("instocklist.instocklist_id", "inte") & " = '" & txt_namabarang3.EditValue.ToString & "'"
                Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, tabelutama, True)
                If dr.HasRows Then
                    dr.Read()
                    ' CStr on a DBNull column throws, so a missing joined value shows the timed
                    ' alert. Boxes filled before the failing column keep their new text.
                    Try
                        txt_nilaialihsatu3.Text = CStr(dr("nilaialihsatu1"))
                        txt_satuan3.Text = CStr(dr("kodesatuan"))
                        txt_namaalihsatu3.Text = CStr(dr("namaitemproduksi"))
                        txt_kodealihsatu3.Text = CStr(dr("kodepenjepit"))
                        txt_maxstocklist3.Text = CStr(dr("namasatuanbesar"))
                        txt_nilaialihsatu3.Tag = dr("tandaalihsatu1")
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Kode Barang yang Anda Masukan Tidak ada. Hubungi Admin Pusat untuk pendaftaran Barang Baru Hub. (021) 5550100"), 10000)
                    End Try
                Else
                    txt_nilaialihsatu3.Text = String.Empty
                    txt_satuan3.Text = String.Empty
                    txt_namaalihsatu3.Text = String.Empty
                    txt_kodealihsatu3.Text = String.Empty
                    txt_maxstocklist3.Text = String.Empty
                    txt_nilaialihsatu3.Tag = "setne"
                    XtraMessageBox.Show(TranslationModule.Translate("Data Nama Barang tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                dr.Close()
                dr = Nothing
            Else
                txt_nilaialihsatu3.Text = String.Empty
                txt_satuan3.Text = String.Empty
                txt_namaalihsatu3.Text = String.Empty
                txt_kodealihsatu3.Text = String.Empty
                txt_maxstocklist3.Text = String.Empty
                txt_nilaialihsatu3.Tag = "setne"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same detail fill as the first lookup, for txt_namabarang2 and its detail boxes.
    ''' </summary>
    Private Sub txt_namabarang2_EditValueChanged(sender As Object, e As EventArgs) Handles txt_namabarang2.EditValueChanged
        Try
            If GridHelper.ValidateSearchLookUpEdit(txt_namabarang2, String.Empty, False, False) Then
                tabelutama = "SELECT " & DataAccess.BuildQualifiedPath("instocklist.masterproduksi_id", "inte") & " AS masterproduksi_id, " & DataAccess.BuildQualifiedPath("masterproduksi.namaitemproduksi", "setne") & " AS namaitemproduksi, " & DataAccess.BuildQualifiedPath("masterproduksi.kodepenjepit", "setne") & " AS kodepenjepit, " & DataAccess.BuildQualifiedPath("instocklist.maxstocklist", "inte") & " AS maxstocklist, " & DataAccess.BuildQualifiedPath("alihsatu.nilaialihsatu", "setne") & " AS nilaialihsatu1, " & DataAccess.BuildQualifiedPath("alihsatu.tandaalihsatu", "inte") & " AS tandaalihsatu1, " & DataAccess.BuildQualifiedPath("salinansatuan.kodesatuan", "inte") & " AS kodesatuan, " & DataAccess.BuildQualifiedPath("salinansatuan.namasatuanbesar", "inte") & " AS namasatuanbesar FROM instocklist LEFT JOIN alihsatu ON " & DataAccess.BuildQualifiedPath("instocklist.alihsatu_id", "inte") & " = alihsatu.alihsatu_id LEFT JOIN masterproduksi ON instocklist.masterproduksi_id = masterproduksi.masterproduksi_id LEFT JOIN salinansatuan ON alihsatu.salinansatuan_id = salinansatuan.salinansatuan_id WHERE " & DataAccess.BuildQualifiedPath("instocklist.instocklist_id", "inte") & " = '" & txt_namabarang2.EditValue.ToString & "'"
                Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, tabelutama, True)
                If dr.HasRows Then
                    dr.Read()
                    Try
                        txt_nilaialihsatu2.Text = CStr(dr("nilaialihsatu1"))
                        txt_satuan2.Text = CStr(dr("kodesatuan"))
                        txt_namaalihsatu2.Text = CStr(dr("namaitemproduksi"))
                        txt_kodealihsatu2.Text = CStr(dr("kodepenjepit"))
                        txt_maxstocklist2.Text = CStr(dr("namasatuanbesar"))
                        txt_nilaialihsatu2.Tag = dr("tandaalihsatu1")
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Kode Barang yang Anda Masukan Tidak ada. Hubungi Admin Pusat untuk pendaftaran Barang Baru Hub. (021) 5550100"), 10000)
                    End Try
                Else
                    txt_nilaialihsatu2.Text = String.Empty
                    txt_satuan2.Text = String.Empty
                    txt_namaalihsatu2.Text = String.Empty
                    txt_kodealihsatu2.Text = String.Empty
                    txt_maxstocklist2.Text = String.Empty
                    txt_nilaialihsatu2.Tag = "setne"
                    XtraMessageBox.Show(TranslationModule.Translate("Data Nama Barang tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                dr.Close()
                dr = Nothing
            Else
                txt_nilaialihsatu2.Text = String.Empty
                txt_satuan2.Text = String.Empty
                txt_namaalihsatu2.Text = String.Empty
                txt_kodealihsatu2.Text = String.Empty
                txt_maxstocklist2.Text = String.Empty
                txt_nilaialihsatu2.Tag = "setne"
            End If
        Catch
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same detail fill as the first lookup, for txt_namabarang1 and its detail boxes.
    ''' </summary>
    Private Sub txt_namabarang1_EditValueChanged(sender As Object, e As EventArgs) Handles txt_namabarang1.EditValueChanged
        Try
            If GridHelper.ValidateSearchLookUpEdit(txt_namabarang1, String.Empty, False, False) Then
                tabelutama = "SELECT " & DataAccess.BuildQualifiedPath("instocklist.masterproduksi_id", "inte") & " AS masterproduksi_id, " & DataAccess.BuildQualifiedPath("masterproduksi.namaitemproduksi", "setne") & " AS namaitemproduksi, " & DataAccess.BuildQualifiedPath("masterproduksi.kodepenjepit", "setne") & " AS kodepenjepit, " & DataAccess.BuildQualifiedPath("instocklist.maxstocklist", "inte") & " AS maxstocklist, " & DataAccess.BuildQualifiedPath("alihsatu.nilaialihsatu", "setne") & " AS nilaialihsatu1, " & DataAccess.BuildQualifiedPath("alihsatu.tandaalihsatu", "inte") & " AS tandaalihsatu1, " & DataAccess.BuildQualifiedPath("salinansatuan.kodesatuan", "inte") & " AS kodesatuan, " & DataAccess.BuildQualifiedPath("salinansatuan.namasatuanbesar", "inte") & " AS namasatuanbesar FROM instocklist LEFT JOIN alihsatu ON " & DataAccess.BuildQualifiedPath("instocklist.alihsatu_id", "inte") & " = alihsatu.alihsatu_id LEFT JOIN masterproduksi ON instocklist.masterproduksi_id = masterproduksi.masterproduksi_id LEFT JOIN salinansatuan ON alihsatu.salinansatuan_id = salinansatuan.salinansatuan_id WHERE " & DataAccess.BuildQualifiedPath("instocklist.instocklist_id", "inte") & " = '" & txt_namabarang1.EditValue.ToString & "'"
                Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, tabelutama, True)
                If dr.HasRows Then
                    dr.Read()
                    Try
                        txt_nilaialihsatu1.Text = CStr(dr("nilaialihsatu1"))
                        txt_satuan1.Text = CStr(dr("kodesatuan"))
                        txt_namaalihsatu1.Text = CStr(dr("namaitemproduksi"))
                        txt_kodealihsatu1.Text = CStr(dr("kodepenjepit"))
                        txt_maxstocklist1.Text = CStr(dr("namasatuanbesar"))
                        txt_nilaialihsatu1.Tag = dr("tandaalihsatu1")
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Kode Barang yang Anda Masukan Tidak ada. Hubungi Admin Pusat untuk pendaftaran Barang Baru Hub. (021) 5550100"), 10000)
                    End Try
                Else
                    txt_nilaialihsatu1.Text = String.Empty
                    txt_satuan1.Text = String.Empty
                    txt_namaalihsatu1.Text = String.Empty
                    txt_kodealihsatu1.Text = String.Empty
                    txt_maxstocklist1.Text = String.Empty
                    txt_nilaialihsatu1.Tag = "setne"
                    XtraMessageBox.Show(TranslationModule.Translate("Data Nama Barang tidak ditemukan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                dr.Close()
                dr = Nothing
            Else
                txt_nilaialihsatu1.Text = String.Empty
                txt_satuan1.Text = String.Empty
                txt_namaalihsatu1.Text = String.Empty
                txt_kodealihsatu1.Text = String.Empty
                txt_maxstocklist1.Text = String.Empty
                txt_nilaialihsatu1.Tag = "setne"
            End If
        Catch
        End Try
    End Sub
End Class
