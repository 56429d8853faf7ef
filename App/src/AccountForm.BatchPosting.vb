' Two batch jobs that write test-style records inside one SQL transaction each, driving the form's
' progress bar from the AmountSpin count. RunBatchPosting reads lookup tables into the shared
' TableLoader tables and per-customer settings. For each requested header it picks a random source
' row, inserts a header and reads its identity. It then inserts randomly chosen product lines with
' computed amounts and runs a fixed series of follow-up statements keyed on that identity.
' GenerateUniqueCodes draws random 10-digit codes, skips any already in AHRHareketEsleme, and for
' each new code inserts a record, a linked movement and a linking update. Both methods commit only
' after their loop finishes and report the result in a message box.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each header is built from one randomly drawn AHRKayitlar row, and each line from a random
    ''' product row. The lines' tax rate comes from the MOBISATIS table, matched on edition name and
    ''' the line's region.
    ''' </summary>
    Private Sub RunBatchPosting()

        ' The shown code never changes MaxTutar, so every line row gets 0 for this value.
        Dim MaxTutar As Decimal = 0
        Dim KalanTutar As Decimal = 0
        Dim ToplamTutar As Decimal = 0
        Dim aT As Decimal = 0
        Dim eT As Decimal = 0
        Dim fT As Decimal = 0

        ' Stays 0 when the customer's Tarayici flag is off, and 0 is written to SQL as null.
        Dim SIRANO As Integer = 0


        Try
            Dim Sorgu As String
            ' Only rows whose AHRKAYITSATISID is -1 are loaded. These are the pool that header
            ' source rows are drawn from. The shared TableLoader table is replaced on every run.
            Sorgu = "select * from AHRKayitlar where AHRKAYITSATISID=-1"
            TableLoader.veriKumesiAH = DataAccess.FillDataTableFromConnString(Sorgu, CallerVerifier.GetString2(-1144186404), _connectionString)
            ' The primary key is set on the same key column that is later read as FISG from each
            ' drawn row.
            TableLoader.veriKumesiAH.PrimaryKey = {TableLoader.veriKumesiAH.Columns(CallerVerifier.GetString2(-1144101327))}

            Sorgu = "select * from AHRSanalMOBISATISGrup where AHRMOBISATISATR=-1"
            ' Product rows drawn for the line inserts come from this table. Its key column
            ' supplies ALT.
            TableLoader.ProductTable = DataAccess.FillDataTableFromConnString(Sorgu, CallerVerifier.GetString2(-1144031639), _connectionString)
            TableLoader.ProductTable.PrimaryKey = {TableLoader.ProductTable.Columns(CallerVerifier.GetString2(-1144101327))}

            Sorgu = "select * from AHRSanalMOBISATIS where AHRMOBISATISSATIRG=-1"
            ' Rate lookup table used by SqlClauseBuilder.FindDecimalValue for each line.
            TableLoader.veriKumesiMOBISATIS = DataAccess.FillDataTableFromConnString(Sorgu, CallerVerifier.GetString2(-1144031639), _connectionString)
            TableLoader.veriKumesiMOBISATIS.PrimaryKey = {TableLoader.veriKumesiMOBISATIS.Columns(CallerVerifier.GetString2(-1144101327))}


            ' The outer loop runs exactly AmountSpin times, so the bar fills once per header.
            LoadProgress.Properties.Maximum = CInt(AmountSpin.EditValue)
            Dim Baglan As New SqlConnection(_connectionString)
            Dim Komut As New SqlCommand
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim Transcation As SqlTransaction
            ' Every command below is bound to this transaction, so nothing becomes permanent until
            ' the Commit after the loop.
            Transcation = Baglan.BeginTransaction

            Komut.Connection = Baglan
            Komut.Transaction = Transcation

            Dim FISG As Integer
            Dim EVRAKTURU As String
            ' Document type and number are taken from the SAT_MASTER row with the highest fisg.
            ' They are read once and reused for every header. With an empty SAT_MASTER both stay
            ' Nothing.
            Komut.CommandText = "select top 1 EvrakTURU FROM SAT_MASTER order by fisg  desc"
            EVRAKTURU = Komut.ExecuteScalar


            Komut.CommandText = "select top 1 EVRAKNO FROM SAT_MASTER order by fisg  desc"
            Dim EVRAKNO As String = Komut.ExecuteScalar

            Dim MUSTERIG As Integer
            Sorgu = CallerVerifier.GetString2(-1144355073) & CategoryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            Komut.CommandText = Sorgu
            ' The customer id is looked up from the selected category. A result of 0 falls back to
            ' the lookup's own value below.
            MUSTERIG = Komut.ExecuteScalar

            If MUSTERIG = 0 Then
                MUSTERIG = CInt(CategoryLookup.EditValue)
            End If
            Dim IsTrakyaBilgi As String
            Sorgu = CallerVerifier.GetString2(-1144355187) & MUSTERIG.ToString & CallerVerifier.GetString2(-1144100262)
            Komut.CommandText = Sorgu
            ' The Trakya info, the Tarayici flag and the shipment flag are read once per run for
            ' the resolved customer and apply to all headers.
            IsTrakyaBilgi = Komut.ExecuteScalar

            Dim Tarayici As Boolean
            Sorgu = CallerVerifier.GetString2(-1144511328) & MUSTERIG.ToString & CallerVerifier.GetString2(-1144100262)
            Komut.CommandText = Sorgu
            Tarayici = Komut.ExecuteScalar

            Dim SEVKIYATIST As Boolean
            Sorgu = CallerVerifier.GetString2(-1144355303) & MUSTERIG.ToString & CallerVerifier.GetString2(-1144100262)
            Komut.CommandText = Sorgu
            SEVKIYATIST = Komut.ExecuteScalar

            Dim SEVKIYATISNO As Integer
            Sorgu = CallerVerifier.GetString2(-1144354850) & CategoryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            Komut.CommandText = Sorgu
            ' SEVKIYATISNO is keyed on the category value rather than MUSTERIG. A result of 0 is
            ' written as SQL null in the header insert.
            SEVKIYATISNO = Komut.ExecuteScalar


            ' The range is inclusive: AmountSpin 5 produces headers for i = 1..5.
            For i As Integer = 1 To AmountSpin.EditValue

                LoadProgress.PerformStep()
                LoadProgress.Update()
                ' Pumps the message queue so the progress bar repaints during the long
                ' transaction.
                Application.DoEvents()

                Dim SatirR As DataRow
                Dim EvrakG As Long
                Dim StokG As Integer

                ' Redraws until the chosen source row has a positive stock id. FISG and StokG
                ' always come from the same row.
                Do
                    EvrakG = AppHelper.GetRandomInRange(0, TableLoader.veriKumesiAH.Rows.Count)
                    SatirR = TableLoader.veriKumesiAH.AsEnumerable().ElementAtOrDefault(CInt(EvrakG))
                    FISG = SatirR(CallerVerifier.GetString2(-1144101327))
                    StokG = SatirR(CallerVerifier.GetString2(-1143562035))

                Loop While StokG <= 0
                ' With Tarayici on, the sequence number is this customer's scalar plus one,
                ' re-read for every header. With it off, the info text is cleared and the sequence
                ' becomes null.
                If Tarayici = True Then
                    Sorgu = CallerVerifier.GetString2(-1144354656) & MUSTERIG.ToString & CallerVerifier.GetString2(-1144100262)
                    Komut.CommandText = Sorgu
                    SIRANO = Komut.ExecuteScalar
                    SIRANO = SIRANO + 1
                Else
                    IsTrakyaBilgi = String.Empty
                    SIRANO = 0
                End If

                ' Header insert. String values pass through EscapeQuotes, today's date is
                ' reordered by SwapDayMonthFormat, and zero sequence or shipment numbers become
                ' the literal null.
                Sorgu = CallerVerifier.GetString2(-1142855950) & FISG.ToString & CallerVerifier.GetString2(-1144066343) & StokG.ToString & CallerVerifier.GetString2(-1144120393) & CategoryLookup.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(IsTrakyaBilgi) & CallerVerifier.GetString2(-1144016215) &
                    IIf(SIRANO = 0, "null", SIRANO.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144252568) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144354406) &
                    CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(EVRAKTURU) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(EVRAKNO) & CallerVerifier.GetString2(-1144016215) &
                    IIf(SEVKIYATISNO = 0, "null", SEVKIYATISNO.ToString) & CallerVerifier.GetString2(-1144120393) & StatusLookup.EditValue & CallerVerifier.GetString2(-1144066343) & RegionLookup.EditValue & CallerVerifier.GetString2(-1144066343) & OwnerLookup.EditValue & CallerVerifier.GetString2(-1142856139) & CallerVerifier.GetString2(-1143114543)
                Komut.CommandText = Sorgu
                Komut.ExecuteNonQuery()


                ' @@identity returns the last identity created on this connection in any scope. A
                ' trigger insert between these two statements would change the result.
                Komut.CommandText = "select @@identity"
                Dim STOKR As Integer = Komut.ExecuteScalar

                ' Lines and follow-up statements run only when a header id was obtained.
                If STOKR > 0 Then
                    ' Inclusive range from 0, so a QuantitySpin value of 3 inserts 4 line rows.
                    For j As Object = 0 To QuantitySpin.EditValue
                        EvrakG = AppHelper.GetRandomInRange(0, TableLoader.ProductTable.Rows.Count)
                        SatirR = TableLoader.ProductTable.AsEnumerable().ElementAtOrDefault(CInt(EvrakG))
                        ' Same row as SatirR, read again to take its key column as the line's
                        ' product reference.
                        Dim ALT As Integer = TableLoader.ProductTable.AsEnumerable().ElementAtOrDefault(CInt(EvrakG)).Item(CallerVerifier.GetString2(-1144101327))
                        Dim DEGER As Decimal
                        DEGER = SatirR(CallerVerifier.GetString2(-1144232197))


                        Dim Cumle As String = CallerVerifier.GetString2(-1143117484) & STOKR.ToString & CallerVerifier.GetString2(-1144066343) & ALT
                        Cumle = Cumle & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(SatirR(CallerVerifier.GetString2(-1144295887)))) & CallerVerifier.GetString2(-1144101247)
                        ' If reading this column fails, an error naming the product is shown and
                        ' the line is still built and inserted without that value.
                        Try
                            Cumle += CallerVerifier.GetString2(-1144066343) & SatirR(CallerVerifier.GetString2(-1144296924))
                        Catch ex As Exception
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), SatirR(CallerVerifier.GetString2(-1144295887))), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                        Dim Bolge As Integer = SatirR(CallerVerifier.GetString2(-1143998369))
                        ' The rate is found by edition name and the product row's region. It is
                        ' treated as a percentage below.
                        Dim Oran As Decimal = SqlClauseBuilder.FindDecimalValue(TableLoader.veriKumesiMOBISATIS, MainMenuHelper.EditionName, Bolge)
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(Oran))
                        Cumle &= CallerVerifier.GetString2(-1144129908)
                        Dim BirimFiyat As Decimal = DEGER
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(BirimFiyat))
                        ' The unrounded gross price, e.g. unit 12.345 at rate 18 gives 12.345 +
                        ' 2.2221 = 14.5671.
                        Dim KdvliFiyat As Decimal = BirimFiyat + BirimFiyat * Oran / 100
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(KdvliFiyat))
                        ' With ToplamTutar reset to 0, aT is just the rounded unit price. With 2
                        ' rounding digits and the example above: aT = 12.35 (midpoint away from
                        ' zero), eT = round(12.35 × 0.18 = 2.223) = 2.22, fT = 14.57.
                        KalanTutar = BirimFiyat
                        ToplamTutar = 0
                        aT = Math.Round(KalanTutar - ToplamTutar, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        eT = Math.Round(aT * (Oran / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        fT = Math.Round(aT + eT, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        ' KalanTutar is written unrounded while the tax and total use the rounded
                        ' aT, so these two can differ slightly.
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(KalanTutar))
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(eT))
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(fT))
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(MaxTutar))
                        Cumle = Cumle & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(ToplamTutar))
                        ' The closing value is DataAccess.ExportFolderName when the customer's
                        ' shipment flag is set, otherwise a fixed fragment.
                        Cumle += CallerVerifier.GetString2(-1144209865) & IIf(SEVKIYATIST, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
                        Komut.CommandText = Cumle
                        Komut.ExecuteNonQuery()
                    Next

                    ' Writes the sequence number used in this header back for the customer, only
                    ' when Tarayici is on.
                    If Tarayici = True Then
                        Sorgu = CallerVerifier.GetString2(-1144354519) & SIRANO & CallerVerifier.GetString2(-1144354543) & MUSTERIG.ToString & CallerVerifier.GetString2(-1144354075) & SIRANO & CallerVerifier.GetString2(-1144354057)
                        Komut.CommandText = Sorgu
                        Komut.ExecuteNonQuery()
                    End If

                    ' FormLauncher.ColorSchemeIndex is inserted four times into this statement for
                    ' the new header.
                    Sorgu = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & STOKR.ToString & CallerVerifier.GetString2(-1144100262)
                    Komut.CommandText = Sorgu
                    Komut.ExecuteNonQuery()

                    Sorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & STOKR.ToString
                    Komut.CommandText = Sorgu
                    Komut.ExecuteNonQuery()

                    Sorgu = CallerVerifier.GetString2(-1144353112) & STOKR.ToString & CallerVerifier.GetString2(-1144253922)
                    Komut.CommandText = Sorgu
                    Komut.ExecuteNonQuery()

                    ' The statement text is stored in the shared DataAccess.ControlTypeName field
                    ' before running. That field keeps the last of these two statements after the
                    ' method ends.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144352947)
                    Komut.CommandText = DataAccess.ControlTypeName
                    Komut.ExecuteNonQuery()

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144352362)
                    Komut.CommandText = DataAccess.ControlTypeName
                    Komut.ExecuteNonQuery()

                    ' Uses ExportFolderName unconditionally, unlike the shipment-dependent
                    ' statements.
                    Sorgu = CallerVerifier.GetString2(-1143435206) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143434911) & STOKR.ToString & CallerVerifier.GetString2(-1144100262)
                    Komut.CommandText = Sorgu
                    Komut.ExecuteNonQuery()

                    ' Three extra statements run only when the element at index 1 of
                    ' FormLauncher.CodeChars matches the given value. FormLauncher.PendingAmount
                    ' is written twice in the middle one.
                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                        Sorgu = CallerVerifier.GetString2(-1144351625) & STOKR.ToString & CallerVerifier.GetString2(-1144051193)
                        Komut.CommandText = Sorgu
                        Komut.ExecuteNonQuery()

                        Sorgu = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & STOKR.ToString & CallerVerifier.GetString2(-1144100262)
                        Komut.CommandText = Sorgu
                        Komut.ExecuteNonQuery()

                        Sorgu = CallerVerifier.GetString2(-1144350654) & STOKR.ToString & CallerVerifier.GetString2(-1144350345) & STOKR.ToString & CallerVerifier.GetString2(-1144100262)
                        Komut.CommandText = Sorgu
                        Komut.ExecuteNonQuery()
                    End If

                    ' Final per-header statement. It chooses between ExportFolderName and the
                    ' fixed fragment the same way as the line inserts.
                    Sorgu = CallerVerifier.GetString2(-1144350035) & IIf(SEVKIYATIST, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & STOKR.ToString & CallerVerifier.GetString2(-1144100262)
                    Komut.CommandText = Sorgu
                    Komut.ExecuteNonQuery()
                Else
                    ' Returning here skips the Commit and Close below, so headers from earlier
                    ' iterations of this run are not committed.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            Next


            Try
                ' Commit happens once for the whole batch. A commit failure triggers Rollback and
                ' an error message. The connection is closed either way.
                Transcation.Commit()

                GridHelper.ShowErrorAlert(TranslationModule.Translate("Kayıt İşlemi Tamamlandı"), 5000)
            Catch ex As Exception
                Transcation.Rollback()
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142855684) + ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Baglan.Close()
            End Try
        Catch ex As Exception
            ' Catches failures from the loading steps and the loop. These bypass the inner
            ' Rollback and Close.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143051466) + ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The transaction uses ReadUncommitted, so the duplicate check also sees rows from other
    ''' transactions that have not committed yet.
    ''' </summary>
    Private Sub GenerateUniqueCodes()

        Try
            Dim SonAhrKayit As Integer = 0
            Dim SonAhrHarekt As Integer = 0
            Dim Sorgu As String

            Dim Baglan As New SqlConnection(_connectionString)
            Dim Komut As New SqlCommand
            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
            Dim Transcation As SqlTransaction

            Transcation = Baglan.BeginTransaction(IsolationLevel.ReadUncommitted)
            Komut.Connection = Baglan
            Komut.Transaction = Transcation

            ' The bar starts at 1 and steps once per attempt, including attempts skipped as
            ' duplicates.
            LoadProgress.Properties.Minimum = 1
            LoadProgress.Properties.Maximum = CInt(AmountSpin.EditValue)
            LoadProgress.EditValue = 1
            LoadProgress.Update()

            ' Inclusive range: AmountSpin 10 makes 10 attempts.
            For i As Object = 1 To AmountSpin.EditValue
                LoadProgress.PerformStep()
                LoadProgress.Update()
                Application.DoEvents()


                ' The number is zero-padded to 10 characters, e.g. 4821 becomes "0000004821".
                ' Being digits only, it is concatenated into SQL directly.
                Dim selNum As Integer = AppHelper.GetRandomInRange(0, 999999999)
                Dim LoT As String = selNum.ToString.PadLeft(10, "0"c)
                Sorgu = "select count(*) from AHRHareketEsleme where AhrHareketKayIDler='" & LoT & "'"
                Komut.CommandText = Sorgu
                SonAhrKayit = Komut.ExecuteScalar

                ' A code that already exists is silently skipped, so a run can create fewer
                ' records than AmountSpin requests.
                If SonAhrKayit = 0 Then
                    ' The same code fills three columns. The record is tied to the value chosen in
                    ' CopyFromLookup.
                    Sorgu = CallerVerifier.GetString2(-1142855747) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1142855874) & LoT & CallerVerifier.GetString2(-1144252568) & LoT & CallerVerifier.GetString2(-1144252568) & LoT & CallerVerifier.GetString2(-1144016215) & CopyFromLookup.EditValue.ToString & CallerVerifier.GetString2(-1142855905)
                    Komut.CommandText = Sorgu
                    Komut.ExecuteNonQuery()

                    Komut.CommandText = "select @@identity"
                    ' @@identity holds the new record's id, which the movement insert and link
                    ' update use.
                    SonAhrKayit = CType(Komut.ExecuteScalar, Int32)


                    If SonAhrKayit > 0 Then
                        ' Inserts the movement tied to the new record id. Its own identity is read
                        ' right after.
                        Sorgu = CallerVerifier.GetString2(-1142855445) & SonAhrKayit & CallerVerifier.GetString2(-1142855501)
                        Komut.CommandText = Sorgu
                        Komut.ExecuteNonQuery()

                        Komut.CommandText = "select @@identity"
                        SonAhrHarekt = CType(Komut.ExecuteScalar, Int32)

                        ' Links movement and record. DataAccess.IsDirty selects which of two
                        ' fragments goes into the statement.
                        Sorgu = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & SonAhrHarekt & CallerVerifier.GetString2(-1144132016) & SonAhrKayit & CallerVerifier.GetString2(-1144100262)
                        Komut.CommandText = Sorgu
                        Komut.ExecuteNonQuery()
                    Else
                        ' The loop continues after this message. Records already inserted in this
                        ' run stay pending in the transaction.
                        XtraMessageBox.Show(TranslationModule.Translate("Hareket Tanımlanamadı."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            Next
            Try
                ' All attempts are committed together. On failure the whole run is rolled back and
                ' the connection is closed.
                Transcation.Commit()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Kayıt İşlemi Tamamlandı"), 5000)
            Catch ex As Exception
                Transcation.Rollback()
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143051985) + ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Baglan.Close()
            End Try
        Catch ex As Exception
            ' Reached by failures before or during the loop. These skip the inner Rollback and
            ' Close.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142855217) + ex.Message.ToString)
        End Try
    End Sub

End Class
