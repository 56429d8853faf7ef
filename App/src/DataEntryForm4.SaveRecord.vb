' Saves what is entered on DataEntryForm4 as one or two records, each with up to three lines from
' FormatReceiptLine, plus an optional project entry, all inside one database transaction that the
' user commits or discards at the end. SaveRecordClick runs guard checks and ValidateInput, asks
' for confirmation, and loads two lookup tables (msd for the LookUp34 and TargetAccountLookUp
' selections, mdp for the item lookups) before opening a connection. DataAccess.IsDirty picks a
' SqlClient path or an OleDb path. Both run the same sequence of statements, though several
' statement texts differ per provider, so a change to one path usually needs a matching change in
' the other. Created ids are kept in _insertedIds and in the fields _firstRecordId, _intValue04
' and _projectEntryId; later steps, and StartLoadAsync after commit, read them from there.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the save click end to end: guards, first confirmation, lookup preparation, the
    ''' writes inside one transaction, a second confirmation that decides between commit and
    ''' rollback, and the UI refresh after commit. Every Exit Sub below sits inside the outer Try,
    ''' so each early return still passes through the outer Finally, which re-enables ActionPanel.
    ''' Errors raised inside the transaction blocks are shown with XtraMessageBox and rolled back
    ''' there. Errors raised elsewhere reach the outer Catch and appear as a timed alert.
    ''' </summary>
    Private Sub SaveRecordClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim sorgu As String
        Dim sqlKomut As SqlCommand
        Dim sqlKomut2 As OleDb.OleDbCommand
        ' Sequence number written into a new record. When vardirperskokMi is True it is the scalar
        ' read for the record plus one; otherwise it is 0, which the insert writes as the
        ' absent-value fragment. The project branch reuses the variable for its own numbering, so
        ' its value there no longer relates to the records.
        Dim mmid As Integer
        Dim hareketSorgu As String
        Dim istemp As String
        Dim kodcumle As String
        ' Scalar text read for each record and escaped into its insert. It is set to String.Empty
        ' when vardirperskokMi is False. The project branch overwrites it with its own scalar
        ' before building the project insert.
        Dim KasaKartID As String
        ' Boolean read from the database for each record. It is passed to every FormatReceiptLine
        ' call and decides whether the last update of each record uses DataAccess.ExportFolderName
        ' or the -1144099316 fragment.
        Dim bolidakilerivar As Boolean
        ' Row of msd matched by kaynakId. It supplies the account id when _firstAccountId or
        ' _secondAccountId is still 0, and the display value for the error shown when no id can be
        ' found.
        Dim sourcekasamasraft As DataRow
        Dim sqltransaction As SqlTransaction
        Dim sqltransaction2 As OleDb.OleDbTransaction
        Dim KasaOdTuru As String
        Dim paraBirimKodu As String
        Dim paraBirimluKasaId As String
        ' When True, the record keeps KasaKartID and a numbered mmid, and a follow-up update
        ' stores mmid against id. When False, both are cleared before the insert is built.
        Dim vardirperskokMi As Boolean
        Dim id As Integer
        ' Scalar looked up from Combo57 (first record) or Combo11 (second record). A result of 0
        ' is written as the absent-value fragment rather than as the number 0.
        Dim bagkod2 As Integer
        Dim rowper As DataRow
        Dim rowkrd As DataRow
        ' Value read for the linked record in mode 3. Only a positive value leads to the extra
        ' two-way link and update; 0 produces a timed alert instead.
        Dim ebeveyn As Integer
        Dim mdp As DataTable
        ' Starts at 0. It becomes LookUp34's value when a first record is created, then
        ' TargetAccountLookUp's value when a second one is. The project insert uses whichever was
        ' set last, so with ExistingRecordLookUp chosen and SecondAccountCheck off it still holds
        ' 0 there.
        Dim kaynakId As Integer = 0
        Try
            ' When MainMenuHelper.SentinelValue holds 657893, the save is refused with an error
            ' dialog before any other check runs, and nothing is written.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143601178)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A False result from DataAccess2.CheckNotLocked stops the save before any control
            ' changes. The outer Finally still runs, so ActionPanel is re-enabled on this path
            ' too.
            If DataAccess2.CheckNotLocked() = False Then Exit Sub
            ' For ModeLookUp values below 3, the save is refused when the element at index 1 of
            ' FormLauncher.CodeChars, taken as a string, equals the -1144099316 fragment. Modes 3
            ' and above skip this test.
            If ModeLookUp.EditValue < 3 Then
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143601016)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            ' Keeps the panel's actions unavailable while the save runs. Every exit from here on,
            ' whether normal, early or by exception, ends in the outer Finally that turns it back
            ' on.
            ActionPanel.Enabled = False

            ' Returning here after ActionPanel was disabled is fine: the Finally re-enables it.
            ' ValidateInput runs before any prompt, lookup or connection, so invalid input never
            ' opens a transaction.
            If ValidateInput() = False Then Exit Sub

            ' Only Yes continues. No and Cancel both drop to the Else branch at the bottom, which
            ' re-enables the panel and writes nothing.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355955))), TranslationModule.Translate(CallerVerifier.GetString2(-1144356074)), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' Resets per-save state before anything is collected. _intListThree is cleared
                ' because it is a field that would otherwise still hold ids from the previous
                ' save.
                ClearFields()
                ebeveyn = 0
                istemp = String.Empty
                _intListThree.Clear()
                ' Start of the msd query, built from fragments and two
                ' DataAccess.BuildQualifiedPath results. Its closing part is the list of ids
                ' appended further down, so the selected values decide which rows come back.
                sorgu = CallerVerifier.GetString2(-1143600641) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355650), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143600676) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355741), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143600712)
                ' Only lookups that pass ValidateSearchLookUpEdit or ValidateLookUpEdit contribute
                ' an id. An unselected lookup adds nothing, so the list can hold zero, one or two
                ' values.
                If GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) Then
                    _intListThree.Add(LookUp34.EditValue)
                End If
                If GridHelper.ValidateLookUpEdit(TargetAccountLookUp, String.Empty, False, False) Then
                    _intListThree.Add(TargetAccountLookUp.EditValue)
                End If

                ' Joins the collected ids with the -1144066343 fragment as separator and appends
                ' them to the query. For example, with LookUp34 = 12 and TargetAccountLookUp = 30,
                ' the tail is built from 12 then 30 in that order.
                sorgu = sorgu & GridHelper.JoinIntegerList(_intListThree, CallerVerifier.GetString2(-1144066343), True)

                Dim msd As DataTable = DataAccess2.FillDataTable(sorgu, CallerVerifier.GetString2(-1144214960))
                ' Gives msd a primary key on one column. Assigning PrimaryKey enforces uniqueness,
                ' so if the query ever returned two rows with the same value in that column this
                ' line would throw and the outer Catch would report it.
                msd.PrimaryKey = {msd.Columns(CallerVerifier.GetString2(-1144101327))}
                ' _intListTwo is a field reused across saves, so it is cleared before the four
                ' item lookups are collected into it.
                _intListTwo.Clear()
                ' The mdp query is assembled in DataAccess.ControlTypeName, a shared property this
                ' method also uses as a scratch buffer for many later statements.
                ' MainMenuHelper.EditionName is embedded in the text, so the rows returned depend
                ' on it.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143600793) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143600850) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143600886) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143600874)
                ' Collects LookUp54, LookUp8, LookUp48 and ItemSearch. These are the four
                ' selections later searched in mdp with FindRowByCode, so a lookup left out here
                ' would have no row to find.
                If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                    _intListTwo.Add(LookUp54.EditValue)
                End If
                If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                    _intListTwo.Add(LookUp8.EditValue)
                End If
                If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                    _intListTwo.Add(LookUp48.EditValue)
                End If
                If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                    _intListTwo.Add(ItemSearch.EditValue)
                End If
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & GridHelper.JoinIntegerList(_intListTwo, CallerVerifier.GetString2(-1144066343), True)
                ' mdp is read once, before any transaction exists. Every FindRowByCode call below
                ' searches this snapshot, not the database, so rows added by other sessions after
                ' this point are not seen.
                mdp = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144355573))
                ' Both values are fetched once, outside the transaction. They are escaped with
                ' AppHelper.EscapeQuotes each time they are embedded, and the same pair goes into
                ' every record insert of this save.
                Dim kasosorgu1 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
                Dim kasosorgu2 As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
                ' The row variables start as Nothing. A row is looked up only for a lookup that
                ' passes validation, and FormatReceiptLine is called only for lookups that pass
                ' the same test, so a Nothing row is not passed on those paths.
                rowper = Nothing
                rowkrd = Nothing
                Dim row As DataRow = Nothing
                mmid = 0
                ' Button14 is reset to its plain caption and hidden. It reappears with the
                ' created-record count only after a commit, so a cancelled or failed save leaves
                ' it hidden.
                Button14.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144496899))
                Button14.Visible = False
                ' _insertedIds collects every record id of this save in creation order: the first
                ' (or existing) record, then the second. After commit it feeds DocumentName and
                ' the count shown on Button14.
                _insertedIds.Clear()
                DocumentName = String.Empty
                Dim baglanti As SqlConnection
                Dim baglanti2 As OleDb.OleDbConnection
                ' DataAccess.IsDirty selects the provider. True uses SqlClient with
                ' DataAccess.ConnectionString; False uses OleDb with DataAccess2.ConnectionString
                ' further down. Both paths share mdp, msd and the two kasosorgu strings read
                ' above.
                If DataAccess.IsDirty Then
                    baglanti = New SqlConnection(DataAccess.ConnectionString)
                    sqlKomut = New SqlCommand
                    If baglanti.State = ConnectionState.Closed Then baglanti.Open()
                    ' Every statement from here to the commit prompt goes through sqlKomut on this
                    ' transaction. SqlClient refuses to run a command on a connection with a
                    ' pending local transaction unless the command's Transaction is set, so the
                    ' next two assignments must stay together.
                    sqltransaction = baglanti.BeginTransaction
                    sqlKomut.Connection = baglanti
                    sqlKomut.Transaction = sqltransaction
                    Try
                        ' With an existing record selected, no first record is created: its id is
                        ' reused as _firstRecordId and listed in _insertedIds. The second-account
                        ' and project steps below still run and can link to it.
                        If GridHelper.ValidateLookUpEdit(ExistingRecordLookUp, String.Empty, False, False) Then
                            _firstRecordId = ExistingRecordLookUp.EditValue
                            _insertedIds.Add(_firstRecordId)
                        Else
                            ' Five scalar reads gather the settings for the new record. id comes
                            ' from Combo57, and KasaKartID, vardirperskokMi and bolidakilerivar
                            ' are then read by id. bagkod2 is read by Combo57 directly.
                            sorgu = CallerVerifier.GetString2(-1143600461) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            id = sqlKomut.ExecuteScalar
                            ' When the first read finds no row, ExecuteScalar returns Nothing,
                            ' which converts to 0, so id falls back to Combo57's own value. For
                            ' example, Combo57 = 7 with no matching row gives id = 7.
                            If id = 0 Then id = Combo57.EditValue
                            sorgu = CallerVerifier.GetString2(-1143600575) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            KasaKartID = sqlKomut.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355260) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            vardirperskokMi = sqlKomut.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355303) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            bolidakilerivar = sqlKomut.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144354850) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            bagkod2 = sqlKomut.ExecuteScalar
                            ' Each valid item lookup must have a matching row in mdp. A missing
                            ' row rolls back and leaves without a message from this method; the
                            ' remaining lookups are not checked.
                            If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                                rowper = FindRowByCode(mdp, LookUp54.EditValue)
                                If rowper Is Nothing Then
                                    sqltransaction.Rollback()
                                    Exit Sub
                                End If
                            End If
                            If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                                rowkrd = FindRowByCode(mdp, LookUp48.EditValue)
                                If rowkrd Is Nothing Then
                                    sqltransaction.Rollback()
                                    Exit Sub
                                End If
                            End If
                            If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                                row = FindRowByCode(mdp, ItemSearch.EditValue)
                                If row Is Nothing Then
                                    sqltransaction.Rollback()
                                    Exit Sub
                                End If
                            End If
                            ' kaynakId takes LookUp34's value, and its msd row must exist. With no
                            ' row, the transaction is rolled back before any insert.
                            kaynakId = LookUp34.EditValue
                            sourcekasamasraft = FindRowByNumber(msd, kaynakId)
                            If sourcekasamasraft Is Nothing Then
                                sqltransaction.Rollback()
                                Exit Sub
                            End If

                            ' _firstAccountId is filled from the source row only while it is 0 and
                            ' is not reset in this method, so a nonzero value set earlier on the
                            ' form is kept rather than replaced.
                            If _firstAccountId = 0 Then
                                _firstAccountId = sourcekasamasraft.Item(CallerVerifier.GetString2(-1144354951))
                            End If
                            ' Still 0 after the lookup means the source row has no usable id. The
                            ' dialog formats the -1144102463 column of that row into the message,
                            ' and the transaction is rolled back.
                            If _firstAccountId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), sourcekasamasraft.Item(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                                sqltransaction.Rollback()
                                Exit Sub
                            End If

                            ' Cleared before the insert so that the > 0 test after the read-back
                            ' only passes on a value produced by this insert.
                            _firstRecordId = 0
                            ' Numbering example: if the scalar returns 41, mmid becomes 42 and is
                            ' written into the insert, and later stored by the follow-up update.
                            ' When vardirperskokMi is False, mmid = 0 and KasaKartID is emptied,
                            ' and the insert writes the absent-value fragment in both places.
                            If vardirperskokMi = True Then
                                sorgu = CallerVerifier.GetString2(-1144354656) & id.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                mmid = sqlKomut.ExecuteScalar
                                mmid = mmid + 1
                            Else
                                KasaKartID = String.Empty
                                mmid = 0
                            End If

                            ' Each optional value below takes the lookup's value when it
                            ' validates. Otherwise it takes the -1144224437 fragment, the same
                            ' fragment the insert uses wherever a value is absent.
                            If GridHelper.ValidateLookUpEdit(PrimaryLookUp, String.Empty, False, False) Then
                                KasaOdTuru = PrimaryLookUp.EditValue.ToString
                            Else
                                KasaOdTuru = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(Combo31, String.Empty, False, False) Then
                                kodcumle = Combo31.EditValue
                            Else
                                kodcumle = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(PaymentTypeLookUp, String.Empty, False, False) Then
                                paraBirimKodu = PaymentTypeLookUp.EditValue
                            Else
                                paraBirimKodu = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(FormatLookUp, String.Empty, False, False) Then
                                paraBirimluKasaId = FormatLookUp.EditValue
                            Else
                                paraBirimluKasaId = CallerVerifier.GetString2(-1144224437)
                            End If

                            ' istemp carries the linked record's id only in modes above 1 and only
                            ' when LinkedRecordLookUp validates. In mode 1, or with nothing
                            ' linked, it stays empty and is written as the absent-value fragment.
                            istemp = String.Empty
                            If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                If ModeLookUp.EditValue > 1 Then
                                    istemp = LinkedRecordLookUp.EditValue.ToString
                                End If
                            End If

                            ' Below mode 3 the insert carries StartDate and EndDate plus
                            ' DescriptionText, each passed through AppHelper.SwapDayMonthFormat.
                            ' From mode 3 up, StartDate is written in both date positions and
                            ' there is no description slot.
                            If ModeLookUp.EditValue < 3 Then
                                ' Values are spliced into fragment text. Free text goes through
                                ' AppHelper.EscapeQuotes, numbers through NormalizeDecimalPoint,
                                ' and absent values become the -1144224437 fragment. The amount is
                                ' TextBox52 + AmountText + CodeText, for example 100 + 20 + 5 =
                                ' 125, unless kodcumle is the absent fragment. IIf evaluates both
                                ' branches, so the sum is computed either way.
                                sorgu = CallerVerifier.GetString2(-1143600616) & kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & _firstAccountId.ToString & CallerVerifier.GetString2(-1144120393) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(KasaKartID) & CallerVerifier.GetString2(-1144016215) & IIf(mmid = 0, CallerVerifier.GetString2(-1144224437), mmid.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.SwapDayMonthFormat(EndDate.Text) & CallerVerifier.GetString2(-1144016215) & IIf(ModeLookUp.EditValue < 3, CallerVerifier.GetString2(-1144101247) & AppHelper.SwapDayMonthFormat(DescriptionText.Text) & CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144224437)) & CallerVerifier.GetString2(-1144185606) & StartTime.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(kasosorgu1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(kasosorgu2) & CallerVerifier.GetString2(-1144016215) & IIf(bagkod2 = 0, CallerVerifier.GetString2(-1144224437), bagkod2.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(istemp = String.Empty, CallerVerifier.GetString2(-1144224437), istemp) & CallerVerifier.GetString2(-1144066343) & paraBirimKodu & CallerVerifier.GetString2(-1144066343) & paraBirimluKasaId & CallerVerifier.GetString2(-1144066343) & SecondaryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & KasaOdTuru & CallerVerifier.GetString2(-1144066343) & kodcumle & CallerVerifier.GetString2(-1144066343) & IIf(kodcumle = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(TextBox52.EditValue + AmountText.EditValue + CodeText.EditValue)) & CallerVerifier.GetString2(-1144066343) & IIf(Memo51.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Memo51.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)
                            Else
                                ' Same column order as the mode-below-3 statement but with a
                                ' different leading fragment, StartDate repeated instead of
                                ' EndDate, and no description. Any new column must be added to
                                ' both variants and to the OleDb ones.
                                sorgu = CallerVerifier.GetString2(-1143600363) & kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & _firstAccountId.ToString & CallerVerifier.GetString2(-1144120393) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(KasaKartID) & CallerVerifier.GetString2(-1144016215) & IIf(mmid = 0, CallerVerifier.GetString2(-1144224437), mmid.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144252568) & StartTime.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(kasosorgu1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(kasosorgu2) & CallerVerifier.GetString2(-1144016215) & IIf(bagkod2 = 0, CallerVerifier.GetString2(-1144224437), bagkod2.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(istemp = String.Empty, CallerVerifier.GetString2(-1144224437), istemp) & CallerVerifier.GetString2(-1144066343) & paraBirimKodu & CallerVerifier.GetString2(-1144066343) & paraBirimluKasaId & CallerVerifier.GetString2(-1144066343) & SecondaryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & KasaOdTuru & CallerVerifier.GetString2(-1144066343) & kodcumle & CallerVerifier.GetString2(-1144066343) & IIf(kodcumle = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(TextBox52.EditValue + AmountText.EditValue + CodeText.EditValue)) & CallerVerifier.GetString2(-1144066343) & IIf(Memo51.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Memo51.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)
                            End If

                            sqlKomut.CommandText = sorgu
                            sqlKomut.ExecuteNonQuery()
                            ' The scalar run right after the insert, on the same transaction,
                            ' supplies the id used for every follow-up statement of this record. A
                            ' result of 0 or less sends control to the Else branch, which rolls
                            ' back.
                            sqlKomut.CommandText = CallerVerifier.GetString2(-1144354481)
                            _firstRecordId = sqlKomut.ExecuteScalar

                            If _firstRecordId > 0 Then
                                _insertedIds.Add(_firstRecordId)

                                ' One line per item lookup that validates, each built by
                                ' FormatReceiptLine from the mdp row, two texts, a quantity and a
                                ' label value normalized with NormalizeDecimalComma, a price and
                                ' bolidakilerivar. An empty result means no line is written.
                                ' Convert.ToDecimal throws on text it cannot parse, which rolls
                                ' the whole save back.
                                If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_firstRecordId, rowper, FirstItemName.Text, TextBox46.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(PrimarySpinEdit.EditValue)), TextBox30.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(label22.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut.CommandText = hareketSorgu
                                        sqlKomut.ExecuteNonQuery()
                                    End If
                                End If
                                If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_firstRecordId, rowkrd, TextBox41.Text, TextBox44.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(SecondarySpinEdit.EditValue)), TextBox24.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(label20.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut.CommandText = hareketSorgu
                                        sqlKomut.ExecuteNonQuery()
                                    End If
                                End If
                                If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_firstRecordId, row, SearchText.Text, FilterText.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(ThirdSpinEdit.EditValue)), NameText.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(ThirdLabel.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut.CommandText = hareketSorgu
                                        sqlKomut.ExecuteNonQuery()
                                    End If
                                End If
                                ' Modes 2 and 3 build the same statement from _firstRecordId and
                                ' LinkedRecordLookUp. Both must run after the insert because they
                                ' use the new id.
                                If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                    If ModeLookUp.EditValue = 2 Then
                                        sorgu = CallerVerifier.GetString2(-1143599638) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144354543) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    ElseIf ModeLookUp.EditValue = 3 Then
                                        sorgu = CallerVerifier.GetString2(-1143599638) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144354543) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    End If
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If

                                ' Stores the incremented mmid against id so the next save reads a
                                ' higher starting value. mmid appears twice in the statement, once
                                ' as a value and once in its closing condition.
                                If vardirperskokMi = True Then
                                    sorgu = CallerVerifier.GetString2(-1144354519) & mmid & CallerVerifier.GetString2(-1144354543) & id.ToString & CallerVerifier.GetString2(-1144354075) & mmid & CallerVerifier.GetString2(-1144354057)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If
                                ' The statements from here down are keyed by the new record id,
                                ' and some also by FormLauncher.ColorSchemeIndex. They only make
                                ' sense once the insert and its read-back have succeeded, so they
                                ' must stay inside the > 0 branch.
                                sorgu = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()

                                sorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _firstRecordId.ToString
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()

                                sorgu = CallerVerifier.GetString2(-1144353112) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144253922)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                ' The statement is assembled from eight fragments plus one of two
                                ' fragments chosen by DataAccess.IsDirty. This block runs only on
                                ' the SqlClient path, where IsDirty is True, so the first of the
                                ' two is used here.
                                sorgu = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1143599649) & CallerVerifier.GetString2(-1143599713)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()

                                sorgu = CallerVerifier.GetString2(-1144352362)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144351891) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                ' When the element at index 1 of FormLauncher.CodeChars matches
                                ' the -1144101506 fragment, three extra statements run. The middle
                                ' one writes FormLauncher.PendingAmount twice, passed through
                                ' NormalizeDecimalPoint.
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    sorgu = CallerVerifier.GetString2(-1144351625) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144051193)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144350654) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144350345) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If
                                ' Last per-record update: bolidakilerivar decides whether
                                ' DataAccess.ExportFolderName or the -1144099316 fragment is
                                ' written for the new record.
                                sorgu = CallerVerifier.GetString2(-1144350035) & IIf(bolidakilerivar, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                ' And evaluates both sides, so ValidateLookUpEdit runs here even
                                ' in mode 1. In modes 2 and 3 with a linked record, the record and
                                ' the linked record are joined in both directions with
                                ' DataAccess.FalseText, then each of the two gets one more update.
                                If ModeLookUp.EditValue > 1 And GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599805) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144351891) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    ' Mode 3 only: reads ebeveyn for the linked record and stamps
                                    ' the linked record with DataAccess.ExportFolderName. If
                                    ' ebeveyn is positive, the new record is also joined to it in
                                    ' both directions and the same stamp is applied to it.
                                    If ModeLookUp.EditValue = 3 Then
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599867) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143599377), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143599362) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = DataAccess.ControlTypeName
                                        ebeveyn = sqlKomut.ExecuteScalar
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599436) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144354543) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = DataAccess.ControlTypeName
                                        sqlKomut.ExecuteNonQuery()
                                        If ebeveyn > 0 Then
                                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                            sqlKomut.CommandText = DataAccess.ControlTypeName
                                            sqlKomut.ExecuteNonQuery()
                                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                            sqlKomut.CommandText = DataAccess.ControlTypeName
                                            sqlKomut.ExecuteNonQuery()
                                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599436) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144354543) & ebeveyn.ToString & CallerVerifier.GetString2(-1144100262)
                                            sqlKomut.CommandText = DataAccess.ControlTypeName
                                            sqlKomut.ExecuteNonQuery()
                                        Else
                                            ' With no positive ebeveyn, the parent links are
                                            ' skipped and only an alert is shown, with 10000 as
                                            ' its second argument. The save continues and can
                                            ' still be committed.
                                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143599514), 10000)
                                        End If
                                    End If
                                End If
                            Else
                                ' A read-back of 0 or less means the first record is treated as
                                ' not created. The user is warned, everything written so far is
                                ' rolled back, and nothing below runs.
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                                sqltransaction.Rollback()
                                Exit Sub
                            End If
                        End If

                        ' Optional second record. It repeats the first record's steps using
                        ' Combo11, TargetAccountLookUp, _secondAccountId, SecondCurrencyLookUp,
                        ' SecondAmountText and Memo7, and only LookUp8 can add a line to it.
                        If SecondAccountCheck.Checked Then
                            sorgu = CallerVerifier.GetString2(-1144355073) & Combo11.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            id = sqlKomut.ExecuteScalar
                            ' When the Combo11 lookup returns no row, id falls back to Combo57's
                            ' value here, not Combo11's. The OleDb path below falls back to
                            ' Combo11 instead.
                            If id = 0 Then id = Combo57.EditValue
                            sorgu = CallerVerifier.GetString2(-1144355187) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            KasaKartID = sqlKomut.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355260) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            vardirperskokMi = sqlKomut.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355303) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            bolidakilerivar = sqlKomut.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144354850) & Combo11.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            bagkod2 = sqlKomut.ExecuteScalar
                            ' The LookUp8 row goes into rowkrd, overwriting any LookUp48 row found
                            ' for the first record. This is fine because that record's lines are
                            ' already written.
                            If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                                rowkrd = FindRowByCode(mdp, LookUp8.EditValue)
                                If rowkrd Is Nothing Then
                                    sqltransaction.Rollback()
                                    Exit Sub
                                End If
                            End If
                            ' From here on kaynakId holds TargetAccountLookUp's value, and the
                            ' project insert further down uses it whenever this branch has run.
                            kaynakId = TargetAccountLookUp.EditValue
                            sourcekasamasraft = FindRowByNumber(msd, kaynakId)
                            If sourcekasamasraft Is Nothing Then
                                sqltransaction.Rollback()
                                Exit Sub
                            End If
                            ' Same rule as for the first record: _secondAccountId is filled from
                            ' the msd row only while it is 0, and if it is still 0 the save is
                            ' rolled back with the same error.
                            If _secondAccountId = 0 Then
                                _secondAccountId = sourcekasamasraft.Item(CallerVerifier.GetString2(-1144354951))
                            End If
                            If _secondAccountId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), sourcekasamasraft.Item(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                                sqltransaction.Rollback()
                                Exit Sub
                            End If
                            ' _intValue04 holds the second record's id. It is reset only here, so
                            ' when SecondAccountCheck is off the field keeps whatever value it had
                            ' before this save, and StartLoadAsync and the mode 3 project link
                            ' below receive that value.
                            _intValue04 = 0
                            If vardirperskokMi = True Then
                                sorgu = CallerVerifier.GetString2(-1144354656) & id.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                mmid = sqlKomut.ExecuteScalar
                                mmid = mmid + 1
                            Else
                                KasaKartID = String.Empty
                                mmid = 0
                            End If

                            If GridHelper.ValidateLookUpEdit(PrimaryLookUp, String.Empty, False, False) Then
                                KasaOdTuru = PrimaryLookUp.EditValue.ToString
                            Else
                                KasaOdTuru = CallerVerifier.GetString2(-1144224437)
                            End If

                            ' The second record takes its kodcumle from SecondCurrencyLookUp.
                            ' PrimaryLookUp, PaymentTypeLookUp and FormatLookUp are shared with
                            ' the first record.
                            If GridHelper.ValidateLookUpEdit(SecondCurrencyLookUp, String.Empty, False, False) Then
                                kodcumle = SecondCurrencyLookUp.EditValue
                            Else
                                kodcumle = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(PaymentTypeLookUp, String.Empty, False, False) Then
                                paraBirimKodu = PaymentTypeLookUp.EditValue
                            Else
                                paraBirimKodu = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(FormatLookUp, String.Empty, False, False) Then
                                paraBirimluKasaId = FormatLookUp.EditValue
                            Else
                                paraBirimluKasaId = CallerVerifier.GetString2(-1144224437)
                            End If

                            istemp = String.Empty
                            If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                If ModeLookUp.EditValue > 1 Then
                                    istemp = LinkedRecordLookUp.EditValue.ToString
                                End If
                            End If

                            ' The second record's insert has no mode split: it uses the
                            ' StartDate-twice layout, the -1143599129 leading fragment,
                            ' SecondAmountText as the amount and Memo7 as the note, escaped and
                            ' wrapped in the -1144101247 fragment when not empty.
                            sorgu = CallerVerifier.GetString2(-1143599129) & kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & _secondAccountId.ToString & CallerVerifier.GetString2(-1144120393) & Combo11.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(KasaKartID) & CallerVerifier.GetString2(-1144016215) & IIf(mmid = 0, CallerVerifier.GetString2(-1144224437), mmid.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144252568) & StartTime.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(kasosorgu1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(kasosorgu2) & CallerVerifier.GetString2(-1144016215) & IIf(bagkod2 = 0, CallerVerifier.GetString2(-1144224437), bagkod2.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(istemp = String.Empty, CallerVerifier.GetString2(-1144224437), istemp) & CallerVerifier.GetString2(-1144066343) & paraBirimKodu & CallerVerifier.GetString2(-1144066343) & paraBirimluKasaId & CallerVerifier.GetString2(-1144066343) & SecondaryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & KasaOdTuru & CallerVerifier.GetString2(-1144066343) & kodcumle & CallerVerifier.GetString2(-1144066343) & IIf(kodcumle = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(SecondAmountText.EditValue)) & CallerVerifier.GetString2(-1144066343) & IIf(Memo7.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Memo7.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)
                            sqlKomut.CommandText = sorgu
                            sqlKomut.ExecuteNonQuery()
                            sqlKomut.CommandText = CallerVerifier.GetString2(-1144354481)
                            ' Read back exactly as for the first record. A positive id is listed
                            ' in _insertedIds after the first one, so DocumentName lists ids in
                            ' creation order.
                            _intValue04 = sqlKomut.ExecuteScalar
                            If _intValue04 > 0 Then
                                _insertedIds.Add(_intValue04)
                                ' At most one line for the second record, taken from LookUp8, with
                                ' quantity Spin13 and the label value from Button37's text.
                                If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_intValue04, rowkrd, TextBox3.Text, TextBox5.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(Spin13.EditValue)), SecondPriceText.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(Button37.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut.CommandText = hareketSorgu
                                        sqlKomut.ExecuteNonQuery()
                                    End If
                                End If
                                If vardirperskokMi = True Then
                                    sorgu = CallerVerifier.GetString2(-1144354519) & mmid & CallerVerifier.GetString2(-1144354543) & id.ToString & CallerVerifier.GetString2(-1144354075) & mmid & CallerVerifier.GetString2(-1144354057)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If
                                ' Same per-record statement sequence as for the first record,
                                ' keyed by _intValue04. The order matches the first record's block
                                ' and is kept the same here.
                                sorgu = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _intValue04.ToString
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144353112) & _intValue04.ToString & CallerVerifier.GetString2(-1144253922)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1143599649) & CallerVerifier.GetString2(-1143599713)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()

                                sorgu = CallerVerifier.GetString2(-1144352362)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144351891) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    sorgu = CallerVerifier.GetString2(-1144351625) & _intValue04.ToString & CallerVerifier.GetString2(-1144051193)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144350654) & _intValue04.ToString & CallerVerifier.GetString2(-1144350345) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If
                                sorgu = CallerVerifier.GetString2(-1144350035) & IIf(bolidakilerivar, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                ' Unlike the first record, which is linked in modes 2 and 3, the
                                ' second record is linked to LinkedRecordLookUp and its ebeveyn
                                ' only in mode 3. No ExportFolderName stamp is written on the
                                ' linked record or its parent here.
                                If ModeLookUp.EditValue = 3 And GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599867) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143599377), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143599362) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    ebeveyn = sqlKomut.ExecuteScalar
                                    If ebeveyn > 0 Then
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = DataAccess.ControlTypeName
                                        sqlKomut.ExecuteNonQuery()
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = DataAccess.ControlTypeName
                                        sqlKomut.ExecuteNonQuery()
                                    Else
                                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143599514), 10000)
                                    End If
                                End If
                                ' Inside this branch SecondAccountCheck is checked, so this block
                                ' runs whenever the second record was created. It joins the first
                                ' record (new or existing) and the second in both directions, and
                                ' in any mode also joins the second record with the linked record
                                ' when one is selected.
                                If SecondAccountCheck.Checked Then
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = DataAccess.ControlTypeName
                                    sqlKomut.ExecuteNonQuery()
                                    If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = DataAccess.ControlTypeName
                                        sqlKomut.ExecuteNonQuery()
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = DataAccess.ControlTypeName
                                        sqlKomut.ExecuteNonQuery()
                                    End If
                                End If
                            Else
                                ' A second record that cannot be read back rolls back everything,
                                ' including the first record already written in this transaction.
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                                sqltransaction.Rollback()
                                Exit Sub
                            End If
                        End If

                        ' And evaluates both operands. The project entry is written only when
                        ' _linkToProject is set and ProjectLookUp holds a value above 0. Its
                        ' numbering comes from a scalar keyed by ProjectIdText plus one, for
                        ' example 8 becomes 9.
                        If _linkToProject And ProjectLookUp.EditValue > 0 Then
                            sorgu = CallerVerifier.GetString2(-1144488681) & ProjectIdText.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            mmid = sqlKomut.ExecuteScalar
                            mmid = mmid + 1
                            sorgu = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832906), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142983756) & ProjectIdText.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            ' KasaKartID is reused here for the project entry's own scalar. Its
                            ' earlier per-record value is no longer needed at this point.
                            KasaKartID = sqlKomut.ExecuteScalar
                            ' _insertColumns and _insertValues are fields holding the two halves
                            ' of the project insert. CommentMemo.Text is handed to
                            ' AppHelper.AppendFieldToLists with both of them before the statement
                            ' is assembled, so whatever that call adds is part of the insert.
                            _insertColumns = CallerVerifier.GetString2(-1144488351)
                            _insertValues = kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & ProjectIdText.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatValueForQuery(StartDate.Text) & CallerVerifier.GetString2(-1144185606) & StartTime.Text & CallerVerifier.GetString2(-1144252568) & KasaKartID & CallerVerifier.GetString2(-1144016215) & mmid.ToString
                            AppHelper.AppendFieldToLists(CommentMemo.Text, CallerVerifier.GetString2(-1144488434), _insertColumns, _insertValues, True, False, False)
                            sorgu = _insertColumns & CallerVerifier.GetString2(-1144495455) & _insertValues & CallerVerifier.GetString2(-1144100262)
                            sqlKomut.CommandText = sorgu
                            sqlKomut.ExecuteNonQuery()

                            ' Same read-back statement as for the records. A result of 0 or less
                            ' skips the detail rows and the link, and the save can still be
                            ' committed without them.
                            sqlKomut.CommandText = CallerVerifier.GetString2(-1144354481)

                            _projectEntryId = sqlKomut.ExecuteScalar
                            If _projectEntryId > 0 Then
                                ' One detail row is always written for a created project entry,
                                ' from CurrencyLookUp and TaxText. A second one, from UnitLookUp
                                ' and TotalText, is added only when UnitLookUp validates.
                                _insertColumns = CallerVerifier.GetString2(-1144488417)
                                _insertValues = _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & CurrencyLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TaxText.EditValue)
                                sorgu = _insertColumns & CallerVerifier.GetString2(-1144495455) & _insertValues & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                If GridHelper.ValidateLookUpEdit(UnitLookUp, String.Empty, False, False) Then
                                    _insertColumns = CallerVerifier.GetString2(-1144488417)
                                    _insertValues = _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & UnitLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TotalText.EditValue)
                                    sorgu = _insertColumns & CallerVerifier.GetString2(-1144495455) & _insertValues & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If
                                ' Update keyed by _projectEntryId, with the id appearing twice. It
                                ' runs after the detail rows so they exist when it does.
                                sorgu = CallerVerifier.GetString2(-1143598856) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144504135) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut.CommandText = sorgu
                                sqlKomut.ExecuteNonQuery()
                                ' The project entry is linked to a record. In mode 3, when
                                ' TextBox52, RemarksText and ProjectLookUp all hold equal values,
                                ' it goes to the second record (_intValue04); otherwise, and in
                                ' every other mode, it goes to _firstRecordId.
                                If ModeLookUp.EditValue = 3 Then

                                    If TextBox52.EditValue = RemarksText.EditValue And RemarksText.EditValue = ProjectLookUp.EditValue Then

                                        sorgu = CallerVerifier.GetString2(-1143598648) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = sorgu
                                        sqlKomut.ExecuteNonQuery()
                                    Else
                                        sorgu = CallerVerifier.GetString2(-1143598648) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut.CommandText = sorgu
                                        sqlKomut.ExecuteNonQuery()
                                    End If

                                Else
                                    sorgu = CallerVerifier.GetString2(-1143598648) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut.CommandText = sorgu
                                    sqlKomut.ExecuteNonQuery()
                                End If
                            End If
                        End If


                        Try
                            ' Closes any open splash form before the modal commit prompt is shown.
                            ' All writes are done by this point, and nothing is permanent until
                            ' the user answers.
                            SplashScreenManager.CloseForm(False)
                            ' The default button is the second one (No), so pressing Enter
                            ' discards the save. Only Yes commits; No and Cancel roll back
                            ' everything written in this transaction.
                            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144349796)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                                sqltransaction.Commit()
                                ' After commit, DocumentName lists the created ids joined with the
                                ' -1144066343 fragment, and Button14 shows the count. For example,
                                ' with ids 1205 and 1206 the caption ends in 2.
                                DocumentName = GridHelper.JoinIntegerList(_insertedIds, CallerVerifier.GetString2(-1144066343), True)
                                Button14.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144496899)) & CallerVerifier.GetString2(-1144118488) & _insertedIds.Count.ToString

                                Button14.Visible = True
                                GridHelper.ShowWarningNotice(String.Empty)

                                ' GridDataForm5 is refreshed only when ServiceRegistry returns an
                                ' instance; with none open this step is skipped.
                                If ServiceRegistry.GetGridDataForm5() IsNot Nothing Then
                                    ServiceRegistry.GetGridDataForm5().RefreshData(Nothing, Nothing)
                                End If
                                ' Receives both record ids after commit. When no second record was
                                ' created in this save, the second argument is whatever
                                ' _intValue04 already held.
                                StartLoadAsync(_firstRecordId, _intValue04)
                                If _linkToProject Then SalesReports.ProcessRecordCount(ProjectIdText.EditValue)

                                ' Runs last, after the refreshes, so the form's mode-dependent
                                ' state is applied once the save has committed.
                                ApplyModeSelection()
                            Else
                                sqltransaction.Rollback()
                            End If
                        Catch ex As Exception
                            ' Any exception in the commit block rolls back and is shown to the
                            ' user. The Finally closes the connection on every path that reaches
                            ' this block.
                            sqltransaction.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        Finally
                            baglanti.Close()
                        End Try
                    Catch ex As Exception
                        ' Catches failures from the writes before the commit prompt, such as a
                        ' rejected statement or a failed conversion, shows the message and rolls
                        ' back. The connection is not closed by this handler.
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        sqltransaction.Rollback()
                        Exit Sub
                    End Try
                Else

                    ' OleDb path used when DataAccess.IsDirty is False. It mirrors the SqlClient
                    ' path step by step, but several statements use different GetString2 keys, so
                    ' each side's text must be maintained separately.
                    baglanti2 = New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    sqlKomut2 = New OleDb.OleDbCommand
                    If baglanti2.State = ConnectionState.Closed Then baglanti2.Open()
                    ' Opened with IsolationLevel.ReadUncommitted, unlike the SqlClient
                    ' transaction, which uses the provider default. Reads inside this save can
                    ' therefore see rows other sessions have not yet committed.
                    sqltransaction2 = baglanti2.BeginTransaction(IsolationLevel.ReadUncommitted)
                    sqlKomut2.Connection = baglanti2
                    ' As with SqlClient, OleDb requires the command's Transaction to match the
                    ' connection's pending transaction, so every statement below must go through
                    ' sqlKomut2.
                    sqlKomut2.Transaction = sqltransaction2
                    Try
                        If GridHelper.ValidateLookUpEdit(ExistingRecordLookUp, String.Empty, False, False) Then
                            _firstRecordId = ExistingRecordLookUp.EditValue
                            _insertedIds.Add(_firstRecordId)
                        Else
                            ' The id and bagkod2 lookups use OleDb-specific keys (-1144349925,
                            ' -1144349518, -1144349628). The vardirperskokMi and bolidakilerivar
                            ' reads share their keys with the SqlClient path.
                            sorgu = CallerVerifier.GetString2(-1144349925) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            id = sqlKomut2.ExecuteScalar
                            ' A missing row converts to 0, so id falls back to Combo57's value,
                            ' the same as on the SqlClient path.
                            If id = 0 Then id = Combo57.EditValue
                            sorgu = CallerVerifier.GetString2(-1144349518) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            KasaKartID = sqlKomut2.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355260) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            vardirperskokMi = sqlKomut2.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355303) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            bolidakilerivar = sqlKomut2.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144349628) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            bagkod2 = sqlKomut2.ExecuteScalar

                            If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                                rowper = FindRowByCode(mdp, LookUp54.EditValue)
                                If rowper Is Nothing Then
                                    sqltransaction2.Rollback()
                                    Exit Sub
                                End If
                            End If
                            If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                                rowkrd = FindRowByCode(mdp, LookUp48.EditValue)
                                If rowkrd Is Nothing Then
                                    sqltransaction2.Rollback()
                                    Exit Sub
                                End If
                            End If
                            If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                                row = FindRowByCode(mdp, ItemSearch.EditValue)
                                If row Is Nothing Then
                                    sqltransaction2.Rollback()
                                    Exit Sub
                                End If
                            End If
                            kaynakId = LookUp34.EditValue
                            sourcekasamasraft = FindRowByNumber(msd, kaynakId)
                            If sourcekasamasraft Is Nothing Then
                                sqltransaction2.Rollback()
                                Exit Sub
                            End If
                            ' Same fill-only-when-zero rule for _firstAccountId, so a nonzero
                            ' value set before this save is kept.
                            If _firstAccountId = 0 Then
                                _firstAccountId = sourcekasamasraft.Item(CallerVerifier.GetString2(-1144354951))
                            End If
                            If _firstAccountId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), sourcekasamasraft.Item(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                                sqltransaction2.Rollback()
                                Exit Sub
                            End If

                            _firstRecordId = 0
                            ' Numbering follows the same rule as on the SqlClient path: the scalar
                            ' plus one when vardirperskokMi is True, otherwise 0 with KasaKartID
                            ' emptied.
                            If vardirperskokMi = True Then
                                sorgu = CallerVerifier.GetString2(-1144354656) & id.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                mmid = sqlKomut2.ExecuteScalar
                                mmid = mmid + 1
                            Else
                                KasaKartID = String.Empty
                                mmid = 0
                            End If

                            If GridHelper.ValidateLookUpEdit(PrimaryLookUp, String.Empty, False, False) Then
                                KasaOdTuru = PrimaryLookUp.EditValue.ToString
                            Else
                                KasaOdTuru = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(Combo31, String.Empty, False, False) Then
                                kodcumle = Combo31.EditValue
                            Else
                                kodcumle = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(PaymentTypeLookUp, String.Empty, False, False) Then
                                paraBirimKodu = PaymentTypeLookUp.EditValue
                            Else
                                paraBirimKodu = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(FormatLookUp, String.Empty, False, False) Then
                                paraBirimluKasaId = FormatLookUp.EditValue
                            Else
                                paraBirimluKasaId = CallerVerifier.GetString2(-1144224437)
                            End If

                            istemp = String.Empty
                            If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                If ModeLookUp.EditValue > 1 Then
                                    istemp = LinkedRecordLookUp.EditValue.ToString
                                End If
                            End If

                            If ModeLookUp.EditValue < 3 Then
                                ' OleDb version of the mode-below-3 insert. It uses different
                                ' separator fragments around the dates and the description
                                ' (-1144349237, -1143598448, -1144506512, -1144074046), so the
                                ' SqlClient string cannot simply be copied here.
                                sorgu = CallerVerifier.GetString2(-1143598716) & kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & _firstAccountId.ToString & CallerVerifier.GetString2(-1144120393) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(KasaKartID) & CallerVerifier.GetString2(-1144016215) & IIf(mmid = 0, CallerVerifier.GetString2(-1144224437), mmid.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1143598448) & AppHelper.SwapDayMonthFormat(EndDate.Text) & CallerVerifier.GetString2(-1144506512) & IIf(ModeLookUp.EditValue < 3, CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(DescriptionText.Text) & CallerVerifier.GetString2(-1144074046), CallerVerifier.GetString2(-1144224437)) & CallerVerifier.GetString2(-1144185606) & StartTime.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(kasosorgu1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(kasosorgu2) & CallerVerifier.GetString2(-1144016215) & IIf(bagkod2 = 0, CallerVerifier.GetString2(-1144224437), bagkod2.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(istemp = String.Empty, CallerVerifier.GetString2(-1144224437), istemp) & CallerVerifier.GetString2(-1144066343) & paraBirimKodu & CallerVerifier.GetString2(-1144066343) & paraBirimluKasaId & CallerVerifier.GetString2(-1144066343) & SecondaryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & KasaOdTuru & CallerVerifier.GetString2(-1144066343) & kodcumle & CallerVerifier.GetString2(-1144066343) & IIf(kodcumle = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(TextBox52.EditValue + AmountText.EditValue + CodeText.EditValue)) & CallerVerifier.GetString2(-1144066343) & IIf(Memo51.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Memo51.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)
                            Else
                                ' OleDb version of the mode-3-and-above insert. StartDate appears
                                ' twice, and the -1144349246 fragment replaces the separator used
                                ' before StartTime on the SqlClient path.
                                sorgu = CallerVerifier.GetString2(-1143598482) & kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & _firstAccountId.ToString & CallerVerifier.GetString2(-1144120393) & Combo57.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(KasaKartID) & CallerVerifier.GetString2(-1144016215) & IIf(mmid = 0, CallerVerifier.GetString2(-1144224437), mmid.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1143598448) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144349246) & StartTime.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(kasosorgu1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(kasosorgu2) & CallerVerifier.GetString2(-1144016215) & IIf(bagkod2 = 0, CallerVerifier.GetString2(-1144224437), bagkod2.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(istemp = String.Empty, CallerVerifier.GetString2(-1144224437), istemp) & CallerVerifier.GetString2(-1144066343) & paraBirimKodu & CallerVerifier.GetString2(-1144066343) & paraBirimluKasaId & CallerVerifier.GetString2(-1144066343) & SecondaryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & KasaOdTuru & CallerVerifier.GetString2(-1144066343) & kodcumle & CallerVerifier.GetString2(-1144066343) & IIf(kodcumle = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(TextBox52.EditValue + AmountText.EditValue + CodeText.EditValue)) & CallerVerifier.GetString2(-1144066343) & IIf(Memo51.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Memo51.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)
                            End If

                            sqlKomut2.CommandText = sorgu
                            sqlKomut2.ExecuteNonQuery()
                            ' The OleDb read-back uses its own key (-1144349263). A result of 0 or
                            ' less leads to the rollback in the Else branch.
                            sqlKomut2.CommandText = CallerVerifier.GetString2(-1144349263)
                            _firstRecordId = sqlKomut2.ExecuteScalar
                            If _firstRecordId > 0 Then
                                _insertedIds.Add(_firstRecordId)

                                If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_firstRecordId, rowper, FirstItemName.Text, TextBox46.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(PrimarySpinEdit.EditValue)), TextBox30.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(label22.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut2.CommandText = hareketSorgu
                                        sqlKomut2.ExecuteNonQuery()
                                    End If
                                End If
                                If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_firstRecordId, rowkrd, TextBox41.Text, TextBox44.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(SecondarySpinEdit.EditValue)), TextBox24.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(label20.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut2.CommandText = hareketSorgu
                                        sqlKomut2.ExecuteNonQuery()
                                    End If
                                End If
                                If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                                    hareketSorgu = FormatReceiptLine(_firstRecordId, row, SearchText.Text, FilterText.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(ThirdSpinEdit.EditValue)), NameText.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(ThirdLabel.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut2.CommandText = hareketSorgu
                                        sqlKomut2.ExecuteNonQuery()
                                    End If
                                End If
                                If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                    If ModeLookUp.EditValue = 2 Then
                                        sorgu = CallerVerifier.GetString2(-1143599638) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144354543) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    ElseIf ModeLookUp.EditValue = 3 Then
                                        sorgu = CallerVerifier.GetString2(-1143599638) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144354543) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    End If
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                                If vardirperskokMi = True Then
                                    sorgu = CallerVerifier.GetString2(-1144354519) & mmid & CallerVerifier.GetString2(-1144354543) & id.ToString & CallerVerifier.GetString2(-1144354075) & mmid & CallerVerifier.GetString2(-1144354057)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                                ' The OleDb follow-up for the new record embeds an extra qualified
                                ' path and a fifth ColorSchemeIndex. It is followed by four
                                ' OleDb-only statements keyed by the record id, where the
                                ' SqlClient path runs three.
                                sorgu = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()

                                sorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _firstRecordId.ToString
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144299371) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144298779) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144298497) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144153456)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144298284) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                ' Same CodeChars test as on the SqlClient path, but the three
                                ' statements use OleDb keys, and the last one takes the record id
                                ' once instead of twice.
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    sorgu = CallerVerifier.GetString2(-1144298473) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144051193)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144296986) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                                sorgu = CallerVerifier.GetString2(-1144350035) & IIf(bolidakilerivar, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                ' Same linking as on the SqlClient path. The update on the linked
                                ' record uses the OleDb key -1143598239, and the record's own
                                ' update reuses the -1144298284 key from the statement block
                                ' above.
                                If ModeLookUp.EditValue > 1 And GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143598239) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144298284) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    If ModeLookUp.EditValue = 3 Then
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599867) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143599377), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143599362) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut2.CommandText = DataAccess.ControlTypeName
                                        ebeveyn = sqlKomut2.ExecuteScalar
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599436) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144354543) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut2.CommandText = DataAccess.ControlTypeName
                                        sqlKomut2.ExecuteNonQuery()
                                        If ebeveyn > 0 Then
                                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                            sqlKomut2.CommandText = DataAccess.ControlTypeName
                                            sqlKomut2.ExecuteNonQuery()
                                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                            sqlKomut2.CommandText = DataAccess.ControlTypeName
                                            sqlKomut2.ExecuteNonQuery()
                                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599436) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144354543) & ebeveyn.ToString & CallerVerifier.GetString2(-1144100262)
                                            sqlKomut2.CommandText = DataAccess.ControlTypeName
                                            sqlKomut2.ExecuteNonQuery()
                                        Else
                                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143599514), 10000)
                                        End If
                                    End If
                                End If
                            Else
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                                sqltransaction2.Rollback()
                                Exit Sub
                            End If
                        End If

                        If SecondAccountCheck.Checked Then
                            sorgu = CallerVerifier.GetString2(-1144349925) & Combo11.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            id = sqlKomut2.ExecuteScalar
                            ' On the OleDb path, id falls back to Combo11's value when the lookup
                            ' returns no row. The SqlClient path falls back to Combo57 at the same
                            ' step.
                            If id = 0 Then id = Combo11.EditValue
                            sorgu = CallerVerifier.GetString2(-1144349518) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            KasaKartID = sqlKomut2.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355260) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            vardirperskokMi = sqlKomut2.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144355303) & id.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            bolidakilerivar = sqlKomut2.ExecuteScalar
                            sorgu = CallerVerifier.GetString2(-1144349628) & Combo11.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            bagkod2 = sqlKomut2.ExecuteScalar
                            ' On this path the LookUp8 row is stored in rowper, and the
                            ' FormatReceiptLine call for the second record reads rowper as well.
                            If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                                rowper = FindRowByCode(mdp, LookUp8.EditValue)
                                If rowper Is Nothing Then
                                    sqltransaction2.Rollback()
                                    Exit Sub
                                End If
                            End If
                            kaynakId = TargetAccountLookUp.EditValue
                            sourcekasamasraft = FindRowByNumber(msd, kaynakId)
                            If sourcekasamasraft Is Nothing Then
                                sqltransaction2.Rollback()
                                Exit Sub
                            End If
                            If _secondAccountId = 0 Then
                                _secondAccountId = sourcekasamasraft.Item(CallerVerifier.GetString2(-1144354951))
                            End If
                            If _secondAccountId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), sourcekasamasraft.Item(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                                sqltransaction2.Rollback()
                                Exit Sub
                            End If
                            _intValue04 = 0
                            If vardirperskokMi = True Then
                                sorgu = CallerVerifier.GetString2(-1144354656) & id.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                mmid = sqlKomut2.ExecuteScalar
                                mmid = mmid + 1
                            Else
                                KasaKartID = String.Empty
                                mmid = 0
                            End If

                            If GridHelper.ValidateLookUpEdit(PrimaryLookUp, String.Empty, False, False) Then
                                KasaOdTuru = PrimaryLookUp.EditValue.ToString
                            Else
                                KasaOdTuru = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(SecondCurrencyLookUp, String.Empty, False, False) Then
                                kodcumle = SecondCurrencyLookUp.EditValue
                            Else
                                kodcumle = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(PaymentTypeLookUp, String.Empty, False, False) Then
                                paraBirimKodu = PaymentTypeLookUp.EditValue
                            Else
                                paraBirimKodu = CallerVerifier.GetString2(-1144224437)
                            End If

                            If GridHelper.ValidateLookUpEdit(FormatLookUp, String.Empty, False, False) Then
                                paraBirimluKasaId = FormatLookUp.EditValue
                            Else
                                paraBirimluKasaId = CallerVerifier.GetString2(-1144224437)
                            End If

                            istemp = String.Empty
                            If GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                If ModeLookUp.EditValue > 1 Then
                                    istemp = LinkedRecordLookUp.EditValue.ToString
                                End If
                            End If

                            ' OleDb second-record insert, closed by the -1144349224 fragment
                            ' rather than -1144354416, and using the same OleDb date separators as
                            ' the first record's statements.
                            sorgu = CallerVerifier.GetString2(-1143598279) & kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & _secondAccountId.ToString & CallerVerifier.GetString2(-1144120393) & Combo11.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(KasaKartID) & CallerVerifier.GetString2(-1144016215) & IIf(mmid = 0, CallerVerifier.GetString2(-1144224437), mmid.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1143598448) & AppHelper.SwapDayMonthFormat(StartDate.Text) & CallerVerifier.GetString2(-1144349246) & StartTime.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(kasosorgu1) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(kasosorgu2) & CallerVerifier.GetString2(-1144016215) & IIf(bagkod2 = 0, CallerVerifier.GetString2(-1144224437), bagkod2.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(istemp = String.Empty, CallerVerifier.GetString2(-1144224437), istemp) & CallerVerifier.GetString2(-1144066343) & paraBirimKodu & CallerVerifier.GetString2(-1144066343) & paraBirimluKasaId & CallerVerifier.GetString2(-1144066343) & SecondaryLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & KasaOdTuru & CallerVerifier.GetString2(-1144066343) & kodcumle & CallerVerifier.GetString2(-1144066343) & IIf(kodcumle = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(SecondAmountText.EditValue)) & CallerVerifier.GetString2(-1144066343) & IIf(Memo7.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Memo7.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144349224)
                            sqlKomut2.CommandText = sorgu
                            sqlKomut2.ExecuteNonQuery()
                            sqlKomut2.CommandText = CallerVerifier.GetString2(-1144349263)
                            _intValue04 = sqlKomut2.ExecuteScalar
                            If _intValue04 > 0 Then
                                _insertedIds.Add(_intValue04)
                                If GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                                    ' Passes rowper, which was filled from LookUp8 in this branch,
                                    ' so the line is built from the second record's own item row.
                                    hareketSorgu = FormatReceiptLine(_intValue04, rowper, TextBox3.Text, TextBox5.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(Spin13.EditValue)), SecondPriceText.EditValue, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(Button37.Text)), 0, bolidakilerivar)
                                    If hareketSorgu.Length > 0 Then
                                        sqlKomut2.CommandText = hareketSorgu
                                        sqlKomut2.ExecuteNonQuery()
                                    End If
                                End If
                                If vardirperskokMi = True Then
                                    sorgu = CallerVerifier.GetString2(-1144354519) & mmid & CallerVerifier.GetString2(-1144354543) & id.ToString & CallerVerifier.GetString2(-1144354075) & mmid & CallerVerifier.GetString2(-1144354057)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                                sorgu = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _intValue04.ToString
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144299371) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144298779) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144298497) & _intValue04.ToString & CallerVerifier.GetString2(-1144153456)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                sorgu = CallerVerifier.GetString2(-1144298284) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    sorgu = CallerVerifier.GetString2(-1144298473) & _intValue04.ToString & CallerVerifier.GetString2(-1144051193)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                    sorgu = CallerVerifier.GetString2(-1144296986) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                                sorgu = CallerVerifier.GetString2(-1144350035) & IIf(bolidakilerivar, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                If ModeLookUp.EditValue = 3 And GridHelper.ValidateLookUpEdit(LinkedRecordLookUp, String.Empty, False, False) Then
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143599867) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143599377), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143599362) & LinkedRecordLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    ebeveyn = sqlKomut2.ExecuteScalar
                                    If ebeveyn > 0 Then
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut2.CommandText = DataAccess.ControlTypeName
                                        sqlKomut2.ExecuteNonQuery()
                                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ebeveyn.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut2.CommandText = DataAccess.ControlTypeName
                                        sqlKomut2.ExecuteNonQuery()
                                    Else
                                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143599514), 10000)
                                    End If
                                End If
                                ' Within this branch the check is always true. On the OleDb path
                                ' only the two-way link between the first and second records is
                                ' written; the extra links to LinkedRecordLookUp made on the
                                ' SqlClient path are not.
                                If SecondAccountCheck.Checked Then
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & _intValue04.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144066343) & DataAccess.FalseText & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = DataAccess.ControlTypeName
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                            Else
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                                sqltransaction2.Rollback()
                                Exit Sub
                            End If
                        End If

                        If _linkToProject And ProjectLookUp.EditValue > 0 Then
                            sorgu = CallerVerifier.GetString2(-1144488681) & ProjectIdText.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            mmid = sqlKomut2.ExecuteScalar
                            mmid = mmid + 1
                            sorgu = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832906), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142983756) & ProjectIdText.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            KasaKartID = sqlKomut2.ExecuteScalar
                            _insertColumns = CallerVerifier.GetString2(-1144488351)
                            _insertValues = kaynakId.ToString & CallerVerifier.GetString2(-1144066343) & ProjectIdText.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatValueForQuery(StartDate.Text) & CallerVerifier.GetString2(-1144185606) & StartTime.Text & CallerVerifier.GetString2(-1144252568) & KasaKartID & CallerVerifier.GetString2(-1144016215) & mmid.ToString
                            AppHelper.AppendFieldToLists(CommentMemo.Text, CallerVerifier.GetString2(-1144488434), _insertColumns, _insertValues, True, False, False)
                            sorgu = _insertColumns & CallerVerifier.GetString2(-1144495455) & _insertValues & CallerVerifier.GetString2(-1144100262)
                            sqlKomut2.CommandText = sorgu
                            sqlKomut2.ExecuteNonQuery()

                            ' OleDb read-back for the project entry uses key -1144202308 instead
                            ' of the shared record read-back key.
                            sqlKomut2.CommandText = CallerVerifier.GetString2(-1144202308)

                            _projectEntryId = sqlKomut2.ExecuteScalar
                            If _projectEntryId > 0 Then
                                _insertColumns = CallerVerifier.GetString2(-1144488417)
                                _insertValues = _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & CurrencyLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TaxText.EditValue)
                                sorgu = _insertColumns & CallerVerifier.GetString2(-1144495455) & _insertValues & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                If GridHelper.ValidateLookUpEdit(UnitLookUp, String.Empty, False, False) Then
                                    _insertColumns = CallerVerifier.GetString2(-1144488417)
                                    _insertValues = _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & UnitLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TotalText.EditValue)
                                    sorgu = _insertColumns & CallerVerifier.GetString2(-1144495455) & _insertValues & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                                ' The OleDb update on the project entry takes _projectEntryId
                                ' once, where the SqlClient statement takes it twice.
                                sorgu = CallerVerifier.GetString2(-1143598029) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlKomut2.CommandText = sorgu
                                sqlKomut2.ExecuteNonQuery()
                                ' Same choice as on the SqlClient path: in mode 3 with TextBox52,
                                ' RemarksText and ProjectLookUp all equal, the project entry links
                                ' to _intValue04; otherwise it links to _firstRecordId.
                                If ModeLookUp.EditValue = 3 Then
                                    If TextBox52.EditValue = RemarksText.EditValue And RemarksText.EditValue = ProjectLookUp.EditValue Then

                                        sorgu = CallerVerifier.GetString2(-1143598648) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & _intValue04.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut2.CommandText = sorgu
                                        sqlKomut2.ExecuteNonQuery()
                                    Else
                                        sorgu = CallerVerifier.GetString2(-1143598648) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                        sqlKomut2.CommandText = sorgu
                                        sqlKomut2.ExecuteNonQuery()
                                    End If


                                Else
                                    sorgu = CallerVerifier.GetString2(-1143598648) & _projectEntryId.ToString & CallerVerifier.GetString2(-1144066343) & _firstRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlKomut2.CommandText = sorgu
                                    sqlKomut2.ExecuteNonQuery()
                                End If
                            End If
                        End If
                        Try
                            SplashScreenManager.CloseForm(False)
                            ' Same final prompt with No as the default. Only Yes commits the OleDb
                            ' transaction; any other answer rolls it back.
                            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144349796)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                                sqltransaction2.Commit()
                                DocumentName = GridHelper.JoinIntegerList(_insertedIds, CallerVerifier.GetString2(-1144066343), True)
                                Button14.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144496899)) & CallerVerifier.GetString2(-1144118488) & _insertedIds.Count.ToString

                                Button14.Visible = True
                                GridHelper.ShowWarningNotice(String.Empty)
                                If ServiceRegistry.GetGridDataForm5() IsNot Nothing Then
                                    ServiceRegistry.GetGridDataForm5().RefreshData(Nothing, Nothing)
                                End If
                                ' Post-commit steps match the SqlClient path, so the UI behaves
                                ' the same whichever provider saved the data.
                                StartLoadAsync(_firstRecordId, _intValue04)
                                If _linkToProject Then SalesReports.ProcessRecordCount(ProjectIdText.EditValue)

                                ApplyModeSelection()
                            Else
                                sqltransaction2.Rollback()
                            End If
                        Catch ex As Exception
                            sqltransaction2.Rollback()
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        Finally
                            ' The OleDb connection is closed on every path through this block:
                            ' commit, declined prompt or exception.
                            baglanti2.Close()
                        End Try
                    Catch ex As Exception
                        ' Errors from the OleDb writes before the prompt are shown and rolled back
                        ' here, as on the SqlClient path.
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                        sqltransaction2.Rollback()
                        Exit Sub
                    End Try
                End If

            Else
                ' Reached when the first confirmation is not Yes. The panel is re-enabled here,
                ' and the Finally does so again.
                ActionPanel.Enabled = True

            End If

        Catch ex As Exception
            ' Last-resort handler for errors outside the transaction blocks, such as lookup
            ' loading or the msd primary key. The message is prefixed with the -1144297171
            ' fragment and shown as a timed alert with 10000 as its second argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144297171) & ex.Message.ToString, 10000)

        Finally
            ' Runs after every outcome, including each early Exit Sub, so ActionPanel is never
            ' left disabled by this method.
            ActionPanel.Enabled = True
        End Try
    End Sub
End Class
