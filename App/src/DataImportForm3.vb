' Transfers the rows marked in the "Aktar" column of a grid, which the caller passes in, into the
' database as one new header record plus one detail statement per qualifying row, all inside a
' single transaction. Load binds the lookup editors and preselects ItemLookup from the first
' marked row. ProcessButton runs two guards, then ValidateInput, which fills _container, and only
' then aktar, which reads _container. aktar sets _boxId and tabloAdi before its row loop, and
' ComputeRate reads both to get each line's rate. aktar follows one of two branches, SqlClient or
' OleDb, chosen by DataAccess.IsDirty, and both send the same sequence of statements.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public NotInheritable Class DataImportForm3

    ''' <summary>
    ''' Taken from ItemLookup.EditValue at the start of aktar and written into the header statement.
    ''' </summary>
    Private _orderId As Integer
    ''' <summary>
    ''' Filled by ValidateInput. A value of 0 makes validation fail, so aktar only runs with a
    ''' non-zero value that it then writes into the header statement.
    ''' </summary>
    Private _container As Integer
    ''' <summary>
    ''' Id read back after the header statement runs. A value of zero or less skips the row loop,
    ''' and every statement after the loop is keyed by it.
    ''' </summary>
    Private _siparisIds As Integer = 0
    ''' <summary>
    ''' Source grid handed in through the constructor. Load and aktar only read its rows and never
    ''' change them.
    ''' </summary>
    Private aramagrid2 As GridView
    ''' <summary>
    ''' Holds the value from the first marked row during Load. aktar later reuses it as the loop
    ''' variable while it walks _siparisFisNoListesi.
    ''' </summary>
    Private _siparisFisNo As String = String.Empty
    ''' <summary>
    ''' Distinct integers collected from the transferred rows. aktar clears it at the start of each
    ''' run so that values from an earlier run are not linked again.
    ''' </summary>
    Private _siparisFisNoListesi As New List(Of Integer)
    ''' <summary>
    ''' Scratch row shared by the Load scan and the aktar loop. It holds whichever grid row was read
    ''' last.
    ''' </summary>
    Private _currentRow As DataRow
    ''' <summary>
    ''' Stays 0 until aktar sets it. ComputeRate uses MainMenuHelper.EditionName when it is 0 and
    ''' tabloAdi otherwise.
    ''' </summary>
    Private _boxId As Byte = 0
    ''' <summary>
    ''' Table name fragment for ComputeRate, set by aktar only when _boxId is 1, 2 or 3. Any other
    ''' value leaves it as it was before.
    ''' </summary>
    Private tabloAdi As String

    ''' <summary>
    ''' Keeps the grid reference for Load and aktar. A null grid makes the preselect scan in Load
    ''' fail silently, and aktar then fails through its outer Catch.
    ''' </summary>
    Public Sub New(sourceGrid As GridView)

        ' This call is required by the designer.
        InitializeComponent()
        aramagrid2 = sourceGrid
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Binds the lookup editors in sequence. Each editor's query is stored in its Tag and then
    ''' passed to the binder.
    ''' </summary>
    Private Sub DataImportForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Defaults the date and time inputs to the current values from AppHelper. aktar later
            ' sends their text in the header statement.
            DateInput.DateTime = CDate(AppHelper.GetTodayShortDate())
            TimeInput.EditValue = AppHelper.GetTimeOfDayText()
            ' The query stays in CodeLookup.Tag, and WhsId is the key column, so
            ' CodeLookup.EditValue holds a WhsId. CodeLookup_Validated relies on that.
            CodeLookup.Tag = "Select MgzAdi [Depo Adı], WhsId [Depo Kodu] from tbl_drmSirketBilgi8 " & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(CodeLookup, CStr(CodeLookup.Tag), "Yeniişyeri", "WhsId", String.Empty, False, 12)
            ' ItemLookup is a search lookup with its own view. The auto-filter row lets the user
            ' narrow the list.
            ItemLookup.Tag = "Select SPrFisId [Fiş No], SPrTrh [Sipariş Tarihi], FirmaKodu, Bizim_Firma, Bizim_Depo, Sirket_Fis_No  [Karşı Fiş No], SatirSayisi [Satır Sayı], Not0 from " & DataAccess.FormatLabelText("", "", False) & ""
            GridHelper.BindSearchLookUpFromDatabase(ItemLookup, ItemLookup.Properties.View, CStr(ItemLookup.Tag), "Yeniişyeri", "Sipariş No", "", True, True)
            ItemLookup.Properties.View.OptionsView.ShowAutoFilterRow = True
            ' The inner Try with an empty Catch means a failed preselect leaves ItemLookup empty
            ' without stopping the rest of Load.
            Try
                ' Group rows are skipped. Exit For makes the first marked data row win, so with
                ' rows 0 and 3 marked, only row 0 is used.
                For i As Integer = 0 To aramagrid2.DataRowCount - 1
                    If Not aramagrid2.IsGroupRow(i) Then
                        _currentRow = aramagrid2.GetDataRow(i)
                        If _currentRow("Aktar") = True Then
                            _siparisFisNo = CStr(_currentRow(""))
                            Exit For
                        End If
                    End If
                Next
                ' Assigns an EditValue only when a marked row was found, so an unmarked grid
                ' leaves ItemLookup blank.
                If _siparisFisNo <> String.Empty Then
                    ItemLookup.EditValue = DataAccess2.ExecuteScalarInt("" & _siparisFisNo)
                End If
            Catch
            End Try
            ' Binds RegionLookup, whose key column is FirmaIsmi. ValidateInput requires it, and
            ' aktar writes its value into both the header statement and the masterDT query.
            RegionLookup.Tag = "Select KayitDurum as [Kayıt Durumu], DNMGYNL AS [Döviz Tutar], Firma as [Firma Adı], KurKontrolEt AS [Kur Kontrolü], BlgPgmTnm Programı From " & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(RegionLookup, CStr(RegionLookup.Tag), "Senedi_Veren", "FirmaIsmi", String.Empty, False, 12)
            ' Preselects from the stored setting only when it is non-empty. Integer.Parse throws
            ' on non-numeric text, and the outer Catch then skips the ProviderLookup binding
            ' below.
            If DataAccess.SettingsKey.GetValue("Senedi_Veren", String.Empty).ToString.Length > 0 Then
                RegionLookup.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("Senedi_Veren", DBNull.Value)))
            End If
            ' Binds ProviderLookup. aktar treats it as optional and writes "Boş" when it has no
            ' valid value.
            ProviderLookup.Tag = "Select Bolge [Bölge], DnymBirimi [Döviz Tipi], FatAdres3 [Vade Sayısı], MsaNo, PlasiyerKodu, KDVDurum, Musteri as [Müşteri Adı], VLimit [Vade Limit], Adres [Ticari Adres], Sehir, ADRES3 [Yurt dışı Adres], BayiKodu, WebSitesiAdres [Web Site], VarOnecekSipKayIndirimOran1 [Sipariş Ön Cekan İndirimi], SirHedOtoEsit from " & DataAccess.FormatLabelText("tbl_drmSirketBilgi8", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(ProviderLookup, CStr(ProviderLookup.Tag), "Yeniişyeri", "WhsId", String.Empty, False, 12)
        Catch ex As Exception
            ' Shows any Load failure through a timed alert with 10000 as its duration, so the form
            ' still opens.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even when binding fails part way through.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the popup columns each time it opens, hides the first column, which holds the key,
    ''' and sizes the rest to their content. Errors are ignored.
    ''' </summary>
    Private Sub ItemLookup_Popup(sender As Object, e As EventArgs) Handles ItemLookup.Popup
        Try

            ItemLookup.Properties.PopulateViewColumns()
            ItemLookup.Properties.View.Columns(0).Visible = False
            ItemLookup.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ItemLookup.Properties.View.BestFitColumns()
            ItemLookup.ShowPopup()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal selection form as an owned form so that it stays above this one. ItemLookup is
    ''' passed as the last argument.
    ''' </summary>
    Private Sub SelectButton_Click(sender As Object, e As EventArgs) Handles SelectButton.Click
        Dim fGoster As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ItemLookup)
        AddOwnedForm(fGoster)
        fGoster.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the search grid for the chosen record when ItemLookup holds a valid value, and falls
    ''' back to the plain search when it does not. Exceptions are swallowed, so a failure shows
    ''' nothing.
    ''' </summary>
    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) = True Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ItemLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ItemLookup, "Yeniişyeri", Nothing)
            Else
                Call FormLauncher.OpenLookUpSearch(Me, ItemLookup, False, Nothing, 3)
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure, showing a message and
    ''' returning False. It also fills _container as a side effect, which aktar depends on.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' Checked first because the next query builds its text from ItemLookup.EditValue,
            ' which must be valid by then.
            If GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("632"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If
            ' Looks up KayitNo for the selected ItemLookup value and stores it in _container. A
            ' result of 0 is treated as no matching record.
            _container = DataAccess2.ExecuteScalarInt("Select KayitNo From " & DataAccess.BuildQualifiedPath("tbl_drmCOIBankaHesaplari", "") & " where MuhatapKodu=" & ItemLookup.EditValue.ToString & "")
            If _container = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("3069"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Return False
            End If
            ' CodeLookup is required because aktar builds several statements from
            ' CodeLookup.EditValue.
            If GridHelper.ValidateLookUpEdit(CodeLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("2249"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If
            ' RegionLookup is required because aktar uses its value in the masterDT query and in
            ' the header statement.
            If GridHelper.ValidateLookUpEdit(RegionLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("1560"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If
            Return True
        Catch ex As Exception
            ' An exception counts as a failed validation, so aktar does not run.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the Miktar value for a stock id, taken from the table that _boxId selects. The
    ''' result is used as a percentage rate. Any exception returns 0, and a line with rate 0 gets
    ''' kdvliFiyat equal to fiyat and kdvTutar of 0.
    ''' </summary>
    Public Function ComputeRate(stokno As Integer) As Decimal
        Try
            ' _boxId is 0 until aktar has run, so a call made earlier always uses the EditionName
            ' table.
            If _boxId = 0 Then
                Return DataAccess2.ExecuteScalarDecimal("Select Miktar from tbl_drmIrs" & MainMenuHelper.EditionName & "_Master where StokId='" & stokno.ToString & "'")
            End If

            Return DataAccess2.ExecuteScalarDecimal("Select Miktar from tbl_drmIrs" & tabloAdi & "_Master where StokId='" & stokno.ToString & "'")
        Catch

            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Performs the whole transfer. It asks for confirmation, resolves _boxId, loads masterDT, then
    ''' opens one transaction in which it writes the header, the line statements, the post-loop
    ''' statements and the link statements, and finally commits. Any failure inside the transaction
    ''' rolls it back.
    ''' </summary>
    Private Sub aktar()

        Try
            ' Only Yes continues. No and Cancel both leave without doing anything.
            If XtraMessageBox.Show(TranslationModule.Translate("632"), TranslationModule.Translate("Tüm Stokları Aktar"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                _siparisFisNoListesi.Clear()
                Dim sql As String
                Dim miktar As Decimal
                Dim oran As Decimal
                Dim fiyat As Decimal
                Dim tutar As Decimal
                Dim result As DataRow
                Dim artmasayisi As Integer
                Dim varmi As Boolean
                Dim birimFiyat As Decimal
                Dim iskonto As Decimal
                Dim netTutar As Decimal
                Dim kdvTutar As Decimal
                Dim cari As Integer
                Dim masterDT As DataTable
                Dim fnotu As String
                Dim kurNotu As String
                Dim kdvliFiyat As Decimal
                Dim toplamTutar As Decimal
                Dim ssFisid As String
                Dim kayitSayisi As Integer
                Dim bas As String
                Dim bit As String
                ' Stays 0 unless varmi is True, in which case the stored counter plus one replaces
                ' it.
                artmasayisi = 0
                ' An empty grid stops the run before any connection is opened.
                If aramagrid2.DataRowCount = 0 Then

                    XtraMessageBox.Show(TranslationModule.Translate("644"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                _orderId = CInt(ItemLookup.EditValue)
                sql = "" & ItemLookup.EditValue.ToString & ""
                ' CByte throws when the scalar is above 255, and the outer Catch reports it before
                ' any transaction exists.
                _boxId = CByte(DataAccess2.ExecuteScalarInt(sql))
                If _boxId = 1 Then
                    tabloAdi = ""
                ElseIf _boxId = 2 Then
                    tabloAdi = ""
                ElseIf _boxId = 3 Then
                    tabloAdi = ""
                End If
                ' masterDT is keyed on FrsNo so that Rows.Find can match each row's Cinsi text.
                ' Duplicate FrsNo values make the PrimaryKey assignment throw, and that happens
                ' before any transaction is opened.
                masterDT = New DataTable
                Dim selectMastersql As String = "Select WhsId, MusId, PsgrId, FisTrh, NotDurum, FaturaNo, Ftrh, FrsNo, DvzCins [Döviz Cinsi], DvzKur [Döviz Kuru], BnkId, Fstr, FaturaDurum from " & DataAccess.BuildQualifiedPath("tbl_drmCOIBankaHesaplari", "") & "" & DataAccess.BuildQualifiedPath("", "") & " where MuhatapKodu=" & RegionLookup.EditValue & ""
                masterDT = DataAccess2.FillDataTable(selectMastersql, "")
                masterDT.PrimaryKey = New DataColumn() {masterDT.Columns("FrsNo")}
                ' Reset here so that a run with CheckedRowsCheck off never carries over an old
                ' value.
                kurNotu = String.Empty
                bas = DataAccess2.GetStringByLookup("")
                bit = DataAccess2.GetStringByLookup("")
                ' The SqlClient branch runs when IsDirty is True and the OleDb branch runs
                ' otherwise. Only the OleDb branch syncs after Commit.
                If DataAccess.IsDirty = True Then

                    ' Every command below is bound to this transaction, so a single Rollback
                    ' undoes the header, the lines and the link statements together.
                    Dim con = New SqlConnection(DataAccess.ConnectionString)
                    Dim cmd As New SqlCommand
                    Dim tnGuncelle As SqlTransaction
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                    End If
                    tnGuncelle = con.BeginTransaction
                    cmd.Connection = con
                    cmd.Transaction = tnGuncelle

                    Try
                        sql = "Select CrdId from tbl_drmCrdBlg where CrdKod='" & CodeLookup.EditValue.ToString & "'"
                        cmd.CommandText = sql
                        ' ExecuteScalar returns Nothing when no row is found, and that converts to
                        ' 0. The code then falls back to CodeLookup.EditValue itself.
                        cari = cmd.ExecuteScalar()
                        If cari = 0 Then
                            cari = CodeLookup.EditValue
                        End If
                        sql = "" & CodeLookup.EditValue.ToString & ""
                        cmd.CommandText = sql
                        ssFisid = cmd.ExecuteScalar()
                        sql = "" & cari.ToString & ""
                        cmd.CommandText = sql
                        ' varmi decides whether a stored counter is read, incremented and written
                        ' back after the loop.
                        varmi = cmd.ExecuteScalar()

                        If varmi = True Then
                            sql = "" & cari.ToString & ""
                            cmd.CommandText = sql
                            ' For example, a stored counter of 41 becomes 42. That value goes into
                            ' the header and is written back at the end.
                            artmasayisi = cmd.ExecuteScalar()
                            artmasayisi = artmasayisi + 1
                        End If
                        sql = "" & cari.ToString & ""
                        cmd.CommandText = sql
                        ' A count of 0 is sent as the text "Boş" in the header. Any other count is
                        ' sent as its number.
                        kayitSayisi = cmd.ExecuteScalar()

                        ' The provider is optional. Without a valid ProviderLookup value, "Boş" is
                        ' written instead.
                        If GridHelper.ValidateLookUpEdit(ProviderLookup, String.Empty, False, False) = True Then
                            fnotu = CStr(ProviderLookup.EditValue)
                        Else
                            fnotu = "Boş"
                        End If
                        ' Builds the header statement. The date passes through SwapDayMonthFormat,
                        ' bas and bit are quote-escaped, and the other values are concatenated as
                        ' they are.
                        sql = "" & _orderId.ToString & "," & _container.ToString & "," & CodeLookup.EditValue & "" & ssFisid & "" & artmasayisi.ToString & "" & AppHelper.SwapDayMonthFormat(DateInput.Text) & "" & TimeInput.Text & "" & "" & AppHelper.EscapeQuotes(bas) & "" & AppHelper.EscapeQuotes(bit) & "" & IIf(kayitSayisi = 0, "Boş", kayitSayisi.ToString) & "," & RegionLookup.EditValue & "," & fnotu & ""
                        cmd.CommandText = sql
                        ' Runs the header statement first, then a second scalar reads back the new
                        ' id into _siparisIds.
                        cmd.ExecuteScalar()
                        cmd.CommandText = ""
                        _siparisIds = cmd.ExecuteScalar

                        ' Without a positive id the code shows a message and returns before
                        ' Commit. The Finally block still closes the connection.
                        If _siparisIds > 0 Then

                            ' Maximum equals DataRowCount, and the bar steps once for every index,
                            ' group rows included, so it ends full.
                            ProgressIndicator.Properties.Step = 1
                            ProgressIndicator.Properties.PercentView = False
                            ProgressIndicator.Properties.Maximum = aramagrid2.DataRowCount
                            ProgressIndicator.Properties.Minimum = 0
                            ProgressIndicator.EditValue = 0
                            For i As Integer = 0 To aramagrid2.DataRowCount - 1
                                ' DoEvents lets the form repaint the progress bar during a long
                                ' loop.
                                Application.DoEvents()
                                ProgressIndicator.PerformStep()

                                ProgressIndicator.Update()

                                If Not aramagrid2.IsGroupRow(i) Then
                                    _currentRow = aramagrid2.GetDataRow(i)
                                    If _currentRow("Aktar") = True Then
                                        ' KIlosu is the quantity. When CheckedRowsCheck is on, the
                                        ' matching FrsNo value from masterDT is subtracted from
                                        ' it.
                                        miktar = CDec(_currentRow("KIlosu"))
                                        If CheckedRowsCheck.Checked Then
                                            ' A marked row with no matching FrsNo key aborts the
                                            ' whole transfer, rolls back the transaction and
                                            ' returns.
                                            result = masterDT.Rows.Find(_currentRow("Cinsi").ToString)
                                            If result Is Nothing Then
                                                XtraMessageBox.Show(CStr("'" & _currentRow("Ozel") & "' kurkontrolu yapılmamış stok vardır. Skto kontrolü yapın "), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                Call tnGuncelle.Rollback()

                                                Return
                                            End If
                                            ' For example, KIlosu 10 with FrsNo 3.5 gives miktar
                                            ' 6.5, and kurNotu records both numbers. KIlosu 3 with
                                            ' FrsNo 3 gives 0, and that line is skipped.
                                            miktar = CDec(_currentRow("KIlosu") - AppHelper.ParseRoundedDecimal(result("FrsNo"), 8))
                                            kurNotu = AppHelper.NormalizeDecimalPoint(CStr(_currentRow("KIlosu"))) & "" & AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(result("FrsNo"), 8))) & ""
                                        End If
                                        ' Only lines with a positive quantity are written. Rows
                                        ' that reach zero or below are skipped and add nothing to
                                        ' _siparisFisNoListesi.
                                        If miktar > 0 Then
                                            ' Each value is added once, so several lines sharing a
                                            ' value produce a single pair of link statements after
                                            ' the loop.
                                            If Not _siparisFisNoListesi.Contains(CInt(_currentRow(""))) Then
                                                _siparisFisNoListesi.Add(CInt(_currentRow("")))
                                            End If
                                            sql = "" & _siparisIds.ToString & "" & _currentRow("Cinsi")
                                            sql = sql & "" & AppHelper.EscapeQuotes(AppHelper.ToStringOrEmpty(_currentRow(""))) & ""
                                            sql = sql & "" & AppHelper.EscapeQuotes(CStr(_currentRow("Ozel"))) & ""
                                            sql += "," & _currentRow("")
                                            ' The rate comes from ComputeRate, which reads outside
                                            ' this transaction and returns 0 on failure.
                                            oran = ComputeRate(CInt(_currentRow("Cinsi")))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(oran))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(miktar))
                                            fiyat = CDec(_currentRow("Fiyat"))
                                            birimFiyat = fiyat
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(fiyat))
                                            ' Unrounded price including the rate. For example,
                                            ' fiyat 100 at oran 18 gives 118.
                                            kdvliFiyat = birimFiyat + birimFiyat * oran / 100
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvliFiyat))
                                            ' Each step is rounded to RoundingDigits with
                                            ' AwayFromZero. With 2 digits, fiyat 12.5 and miktar
                                            ' 6.5 give 81.25, a 10 percent discount gives 8.13,
                                            ' net is 73.12, the 18 percent rate gives 13.16 and
                                            ' the total is 86.28.
                                            tutar = Math.Round(fiyat * miktar, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            iskonto = Math.Round(tutar * (_currentRow("") / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            netTutar = Math.Round(tutar - iskonto, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            kdvTutar = Math.Round(netTutar * (oran / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            toplamTutar = Math.Round(netTutar + kdvTutar, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            ' Values are appended in this order: gross amount,
                                            ' rate amount, total, discount percent and discount
                                            ' amount.
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(tutar))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvTutar))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(toplamTutar))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(_currentRow("")))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(iskonto))
                                            sql = sql & "," & AppHelper.ToSafeString(_currentRow("EOA"))
                                            sql = sql & "," & AppHelper.ToSafeString(_currentRow("ButunCinsi"))
                                            ' kurNotu is appended only when CheckedRowsCheck is
                                            ' on, matching the subtraction made above.
                                            If CheckedRowsCheck.Checked Then
                                                sql = sql & "" & kurNotu & ""
                                            Else
                                                sql &= ""
                                            End If
                                            sql &= ""
                                            cmd.CommandText = sql
                                            ' Runs one statement per qualifying line, inside the
                                            ' shared transaction.
                                            cmd.ExecuteNonQuery()
                                        End If

                                    End If

                                End If

                            Next
                            ' Writes the incremented counter back only when varmi was True, the
                            ' same condition under which it was read.
                            If varmi = True Then
                                sql = "" & artmasayisi.ToString & "" & CodeLookup.EditValue.ToString & ""
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("623"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' These statements all run after the lines, keyed by _siparisIds, and stay
                        ' inside the same transaction.
                        sql = "" & CStr(FormLauncher.ColorSchemeIndex) & "" & CStr(FormLauncher.ColorSchemeIndex) & "" & CStr(FormLauncher.ColorSchemeIndex) & "" & DataAccess.BuildQualifiedPath("", "") & "," & CStr(FormLauncher.ColorSchemeIndex) & "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & CStr(FormLauncher.ColorSchemeIndex) & "" & _siparisIds.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & IIf(DataAccess.IsDirty, "", "") & "" & "" & "" & "" & "" & "" & "" & "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        ' For each distinct collected value, two statements link it with the new
                        ' id.
                        For j As Integer = 0 To _siparisFisNoListesi.Count - 1
                            _siparisFisNo = CStr(_siparisFisNoListesi(j))
                            If _siparisFisNo.Length > 0 Then
                                sql = "" & _siparisIds.ToString() & "" & _siparisFisNo.ToString() & ""
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                                sql = "" & _siparisFisNo.ToString() & "," & _siparisIds.ToString() & ""
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                            End If

                        Next
                        ' Commits only after every statement has succeeded. The notice and the
                        ' optional detail form follow the commit.
                        tnGuncelle.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                        ' When NotifyCheck is ticked, the new record opens at once in the detail
                        ' form.
                        If NotifyCheck.Checked = True Then
                            FormLauncher.OpenGridDetail(Me, _siparisIds, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                        End If

                    Catch ex As Exception
                        ' Any exception in the branch undoes every statement sent since
                        ' BeginTransaction.
                        tnGuncelle.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Closes the connection in Finally, so it is released on success, on error
                        ' and on the early returns.
                        con.Close()
                    End Try
                Else
                    ' Mirrors the SqlClient branch through OleDb. It runs the same sequence of
                    ' statements with the same transaction handling.
                    Dim con = New OleDbConnection(DataAccess2.ConnectionString)
                    Dim cmd As New OleDbCommand
                    Dim tnGuncelle As OleDbTransaction
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                    End If
                    tnGuncelle = con.BeginTransaction
                    cmd.Connection = con
                    cmd.Transaction = tnGuncelle
                    Try
                        sql = "" & CodeLookup.EditValue.ToString & ""
                        cmd.CommandText = sql
                        cari = cmd.ExecuteScalar()
                        If cari = 0 Then
                            cari = CodeLookup.EditValue
                        End If
                        sql = "" & CodeLookup.EditValue.ToString & ""
                        cmd.CommandText = sql
                        ssFisid = cmd.ExecuteScalar()
                        sql = "" & cari.ToString & ""
                        cmd.CommandText = sql
                        varmi = cmd.ExecuteScalar()

                        If varmi = True Then
                            sql = "" & cari.ToString & ""
                            cmd.CommandText = sql
                            artmasayisi = cmd.ExecuteScalar()
                            artmasayisi = artmasayisi + 1
                        End If
                        sql = "" & cari.ToString & ""
                        cmd.CommandText = sql
                        kayitSayisi = cmd.ExecuteScalar()

                        If GridHelper.ValidateLookUpEdit(ProviderLookup, String.Empty, False, False) = True Then
                            fnotu = CStr(ProviderLookup.EditValue)
                        Else
                            fnotu = "Boş"
                        End If
                        ' Builds the same header statement as the SqlClient branch from the same
                        ' values.
                        sql = "" & _orderId.ToString & "," & _container.ToString & "," & CodeLookup.EditValue & "" & ssFisid & "" & artmasayisi.ToString & "" & AppHelper.SwapDayMonthFormat(DateInput.Text) & "" & TimeInput.Text & "" & AppHelper.EscapeQuotes(bas) & "" & AppHelper.EscapeQuotes(bit) & "" & IIf(kayitSayisi = 0, "Boş", kayitSayisi.ToString) & "," & RegionLookup.EditValue & "," & fnotu & ""
                        cmd.CommandText = sql
                        cmd.ExecuteScalar()
                        cmd.CommandText = ""
                        _siparisIds = cmd.ExecuteScalar

                        ' Same rule as the other branch: a non-positive id skips the loop and
                        ' returns before Commit.
                        If _siparisIds > 0 Then

                            ProgressIndicator.Properties.Step = 1
                            ProgressIndicator.Properties.PercentView = False
                            ProgressIndicator.Properties.Maximum = aramagrid2.DataRowCount
                            ProgressIndicator.Properties.Minimum = 0
                            ProgressIndicator.EditValue = 0
                            For i As Integer = 0 To aramagrid2.DataRowCount - 1
                                Application.DoEvents()
                                ProgressIndicator.PerformStep()

                                ProgressIndicator.Update()

                                If Not aramagrid2.IsGroupRow(i) Then
                                    _currentRow = aramagrid2.GetDataRow(i)
                                    If _currentRow("Aktar") = True Then
                                        miktar = CDec(_currentRow("KIlosu"))
                                        If CheckedRowsCheck.Checked Then
                                            result = masterDT.Rows.Find(_currentRow("Cinsi").ToString)
                                            If result Is Nothing Then
                                                XtraMessageBox.Show(CStr("'" & _currentRow("Ozel") & "' kurkontrolu yapılmamış stok vardır. Skto kontrolü yapın "), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                Call tnGuncelle.Rollback()

                                                Return
                                            End If
                                            ' Same subtraction as the other branch. For example,
                                            ' KIlosu 10 with FrsNo 3.5 gives 6.5.
                                            miktar = CDec(_currentRow("KIlosu") - AppHelper.ParseRoundedDecimal(result("FrsNo"), 8))
                                            kurNotu = AppHelper.NormalizeDecimalPoint(CStr(_currentRow("KIlosu"))) & "" & AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(result("FrsNo"), 8))) & ""
                                        End If

                                        If miktar > 0 Then
                                            If Not _siparisFisNoListesi.Contains(CInt(_currentRow(""))) Then
                                                _siparisFisNoListesi.Add(CInt(_currentRow("")))
                                            End If
                                            sql = "" & _siparisIds.ToString & "" & _currentRow("Cinsi")
                                            sql = sql & "" & AppHelper.EscapeQuotes(AppHelper.ToStringOrEmpty(_currentRow(""))) & ""
                                            sql = sql & "" & AppHelper.EscapeQuotes(CStr(_currentRow("Ozel"))) & ""
                                            sql += "," & _currentRow("")
                                            oran = ComputeRate(CInt(_currentRow("Cinsi")))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(oran))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(miktar))
                                            fiyat = CDec(_currentRow("Fiyat"))
                                            birimFiyat = fiyat
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(fiyat))
                                            kdvliFiyat = birimFiyat + birimFiyat * oran / 100
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvliFiyat))
                                            ' Same rounding chain as the SqlClient branch, so both
                                            ' branches produce identical amounts for identical
                                            ' rows.
                                            tutar = Math.Round(fiyat * miktar, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            iskonto = Math.Round(tutar * (_currentRow("") / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            netTutar = Math.Round(tutar - iskonto, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            kdvTutar = Math.Round(netTutar * (oran / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            toplamTutar = Math.Round(netTutar + kdvTutar, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(tutar))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(kdvTutar))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(toplamTutar))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(_currentRow("")))
                                            sql = sql & "," & AppHelper.NormalizeDecimalPoint(CStr(iskonto))
                                            sql = sql & "," & AppHelper.ToSafeString(_currentRow("EOA"))
                                            sql = sql & "," & AppHelper.ToSafeString(_currentRow("ButunCinsi"))
                                            If CheckedRowsCheck.Checked Then
                                                sql = sql & "" & kurNotu & ""
                                            Else
                                                sql &= ""
                                            End If
                                            sql &= ""
                                            cmd.CommandText = sql
                                            cmd.ExecuteNonQuery()
                                        End If

                                    End If

                                End If

                            Next
                            If varmi = True Then
                                sql = "" & artmasayisi.ToString & "" & CodeLookup.EditValue.ToString & ""
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate("623"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                        sql = "" & CStr(FormLauncher.ColorSchemeIndex) & "" & CStr(FormLauncher.ColorSchemeIndex) & "" & CStr(FormLauncher.ColorSchemeIndex) & "" & DataAccess.BuildQualifiedPath("", "") & "," & CStr(FormLauncher.ColorSchemeIndex) & "" & _siparisIds.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & CStr(FormLauncher.ColorSchemeIndex) & "" & _siparisIds.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = "" & _siparisIds.ToString & ""
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        ' Links each distinct collected value to the new id, exactly as the
                        ' SqlClient branch does.
                        For j As Integer = 0 To _siparisFisNoListesi.Count - 1
                            _siparisFisNo = CStr(_siparisFisNoListesi(j))
                            If _siparisFisNo.Length > 0 Then
                                sql = "" & _siparisIds.ToString() & "" & _siparisFisNo.ToString() & ""
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                                sql = "" & _siparisFisNo.ToString() & "," & _siparisIds.ToString() & ""
                                cmd.CommandText = sql
                                cmd.ExecuteNonQuery()
                            End If
                        Next
                        ' The commit comes before the sync, so the sync works on data that is
                        ' already stored.
                        tnGuncelle.Commit()

                        ' The sync runs only when the stored "iyasb" setting equals 1.
                        ' StoreSyncTarget 1 uses RemoteSync, and any other value uses the other
                        ' sync class.
                        If DataAccess.SettingsKey.GetValue("iyasb", False) = 1 Then

                            If DatabaseHelper.StoreSyncTarget = 1 Then
                                RemoteSync.UploadRows(_siparisIds, 0, True)
                            Else
                                WooCommerceSync.UpdateQuantityAsync(_siparisIds, 0, True, 0)

                            End If

                        End If
                        GridHelper.ShowWarningNotice(String.Empty)
                        If NotifyCheck.Checked = True Then
                            FormLauncher.OpenGridDetail(Me, _siparisIds, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                        End If

                    Catch ex As Exception
                        tnGuncelle.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        con.Close()
                    End Try
                End If
            End If

        Catch ex As Exception
            ' Reports failures that happen outside the transaction, such as the CByte conversion
            ' or the masterDT load.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Stops on either of two shared-state guards, then runs ValidateInput, then aktar. That order
    ''' matters because aktar reads the _container value that ValidateInput fills.
    ''' </summary>
    Private Sub ProcessButton_Click(sender As Object, e As EventArgs) Handles ProcessButton.Click

        Try
            ' Compares against a fixed value from MainMenuHelper. A match shows a message and
            ' stops.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("600"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If CStr(FormLauncher.CodeChars(1)) = "" Then
                XtraMessageBox.Show(TranslationModule.Translate("225"), TranslationModule.Translate("601"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' aktar runs only when every check in ValidateInput has passed.
            If ValidateInput() = False Then
                Return
            Else
                Call aktar()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form for the record selected in CodeLookup.
    ''' </summary>
    Private Sub ExpandButton_Click(sender As Object, e As EventArgs) Handles ExpandButton.Click
        FormLauncher.OpenSelectedItemForm(CodeLookup)
    End Sub

    ''' <summary>
    ''' Does nothing. aktar reads CheckedRowsCheck.Checked directly when it processes each row.
    ''' </summary>
    Private Sub CheckedRowsCheck_CheckedChanged(sender As Object, e As EventArgs) Handles CheckedRowsCheck.CheckedChanged

    End Sub

    ''' <summary>
    ''' Shows a status text for the chosen CodeLookup value. It reads MusId for that WhsId and
    ''' passes it to ExportHelper.GetStatusLabel, and an invalid value clears the label.
    ''' </summary>
    Private Sub CodeLookup_Validated(sender As Object, e As EventArgs) Handles CodeLookup.Validated
        Dim orderno As Integer = 0
        Try
            If GridHelper.ValidateLookUpEdit(CodeLookup, String.Empty, False, False) = True Then
                ' The query is stored in DataAccess.ControlTypeName, which is shared state, before
                ' it is run.
                DataAccess.ControlTypeName = "Select MusId from tbl_drmSirketBilgi8 where WhsId=" & CodeLookup.EditValue & ""
                orderno = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ' Exceptions are ignored, so a failed lookup leaves the label showing its previous
                ' text.
                NameLabel.Text = ExportHelper.GetStatusLabel(orderno)
            Else
                NameLabel.Text = String.Empty
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
