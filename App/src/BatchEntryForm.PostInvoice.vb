' Posts the batch entry on the form as two records written inside one database transaction: one
' record for the account in fhes and one for the account in SecondAccountEdit. PostInvoice first
' checks DataAccess2.CheckNotLocked, then Check, then requires a Yes answer to a confirmation box.
' It then takes a SqlClient path when DataAccess.IsDirty is True, and an OleDb path on
' DataAccess2.ConnectionString otherwise. For each account it resolves lookup values, writes a
' row, reads a key back into _lastRecordNo or _pageSize, and writes dependent rows keyed by it:
' one computed row for the first account, and one row per LinesGridView row for the second. It
' then runs follow-up statements on both keys, writes them against each other, commits and reveals
' the Print and Preview buttons, rolling everything back if any statement throws.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchEntryForm
    Inherits XtraForm

    ''' <summary>
    ''' Nothing is returned to the caller, and every outcome is reported through XtraMessageBox. The
    ''' fields _lastRecordNo, _pageSize, _sortKey, _selectedId, _minimumAmount and _maximumAmount
    ''' keep the values from the most recent run after the method ends.
    ''' </summary>
    Private Sub PostInvoice(sender As Object, e As EventArgs)
        ' This outer Try catches what is thrown before a transaction exists, such as a failure in
        ' the gate checks or in opening the connection, and only shows the message. It also
        ' receives anything thrown by Rollback or Close in the inner handlers.
        Try
            ' Both gates must pass before the user is asked anything. A False from the lock check
            ' or from Check ends the method silently, with no connection opened and nothing
            ' written.
            If DataAccess2.CheckNotLocked() = False Then
                Exit Sub
            End If
            If Check() = False Then
                Exit Sub
            End If
            ' Only the Yes button of the YesNoCancel prompt continues. No and Cancel both fall
            ' past the End If to the end of the method without touching the database. Both prompt
            ' texts go through TranslationModule.Translate before display.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142359825)), TranslationModule.Translate(CallerVerifier.GetString2(-1142359918)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                ' DataAccess.IsDirty selects the provider. True sends the posting through
                ' SqlClient on DataAccess.ConnectionString, and False sends it through OleDb on
                ' DataAccess2.ConnectionString. Both branches follow the same sequence up to the
                ' follow-up statements near the end, which differ in number and text.
                If DataAccess.IsDirty = True Then
                    Dim db As New SqlConnection(DataAccess.ConnectionString)
                    Dim sorgu As New SqlCommand
                    If db.State = ConnectionState.Closed Then
                        db.Open()
                    End If
                    Dim tran As SqlTransaction
                    ' One transaction covers every statement below. sorgu is bound to it because
                    ' SqlClient refuses to execute a command on a connection with a pending local
                    ' transaction unless the command's Transaction is set to that transaction.
                    tran = db.BeginTransaction
                    sorgu.Connection = db
                    sorgu.Transaction = tran

                    Try
                        Dim mysorgu As String
                        Dim altsorgu As String
                        Dim tck As Integer
                        Dim cvar As Integer
                        Dim oran As Decimal
                        ' The first lookup, keyed by the fhes value, gives tck. When no row
                        ' matches, ExecuteScalar returns Nothing, which converts to 0, so the
                        ' fallback uses the fhes value itself. For example, fhes = 120 with no
                        ' match leaves tck = 120, while a match returning 77 makes tck = 77.
                        mysorgu = CallerVerifier.GetString2(-1144355073) & fhes.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        tck = sorgu.ExecuteScalar
                        If tck = 0 Then
                            tck = fhes.EditValue
                        End If
                        ' The second lookup on the same fhes value fills cidd. A Nothing result is
                        ' replaced by an empty string where cidd is embedded, so the concatenation
                        ' below still works when nothing is found.
                        mysorgu = CallerVerifier.GetString2(-1144355187) & fhes.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu

                        Dim cidd As String
                        cidd = sorgu.ExecuteScalar

                        ' fvar, looked up by tck rather than by the raw fhes value, decides
                        ' whether a counter is read and advanced for this account.
                        mysorgu = CallerVerifier.GetString2(-1144511328) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        Dim fvar As Boolean = sorgu.ExecuteScalar

                        ' When fvar is True, cvar becomes the stored value plus one; for example,
                        ' a stored 41 gives 42. When it is False, cvar keeps its declared default
                        ' of 0 for this first account.
                        If fvar = True Then
                            mysorgu = CallerVerifier.GetString2(-1144511385) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = mysorgu
                            cvar = sorgu.ExecuteScalar
                            cvar = cvar + 1
                        End If

                        ' The first-account row is built from _recordId, _periodId, fhes, cidd
                        ' with quotes escaped, cvar, today's date passed through
                        ' SwapDayMonthFormat, the time of day, hescari, six amounts passed through
                        ' NormalizeDecimalPoint, and lenk, joined by fixed text pieces.
                        mysorgu = CallerVerifier.GetString2(-1142364452) & _recordId.ToString & CallerVerifier.GetString2(-1144066343) & _periodId.ToString & CallerVerifier.GetString2(-1144066343) & fhes.EditValue & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(If(cidd, String.Empty)) & CallerVerifier.GetString2(-1144016215) & cvar.ToString & CallerVerifier.GetString2(-1144279618) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144279628) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & hescari.EditValue.ToString & CallerVerifier.GetString2(-1144120393) & AppHelper.NormalizeDecimalPoint(fhen.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(fhem.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(hesbor.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(hesalc.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TotalEdit.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(GrandTotalEdit.EditValue) & CallerVerifier.GetString2(-1144066343) & lenk.EditValue & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        ' ExecuteScalar is used for this write but its result is discarded. The
                        ' key of the new row comes from the separate command that follows.
                        sorgu.ExecuteScalar()

                        ' This same fixed command text also runs after the second write. Here its
                        ' result becomes _lastRecordNo, which keys every later statement for the
                        ' first account as well as the final pair of statements. A result of 0 or
                        ' less, including Nothing converted to 0, takes the warning branch.
                        sorgu.CommandText = CallerVerifier.GetString2(-1144354481)
                        _lastRecordNo = sorgu.ExecuteScalar
                        If _lastRecordNo > 0 Then
                            ' The dependent row starts with _lastRecordNo and SourceTagLabel.Tag.
                            ' It then appends three values looked up by that same Tag: _sortKey
                            ' (quotes escaped), _selectedId and oran. The oran lookup also embeds
                            ' MainMenuHelper.EditionName.
                            mysorgu = CallerVerifier.GetString2(-1142364178) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144066343) & SourceTagLabel.Tag
                            altsorgu = CallerVerifier.GetString2(-1142364323) & SourceTagLabel.Tag & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = altsorgu
                            _sortKey = sorgu.ExecuteScalar
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_sortKey) & CallerVerifier.GetString2(-1144101247)
                            altsorgu = CallerVerifier.GetString2(-1144225717) & SourceTagLabel.Tag & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = altsorgu
                            _selectedId = sorgu.ExecuteScalar
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & _selectedId.ToString
                            altsorgu = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & SourceTagLabel.Tag & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = altsorgu
                            oran = sorgu.ExecuteScalar
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(oran)
                            ' After oran, the row takes RateEditItem (r), then five amounts
                            ' derived from AmountEdit (A) and oran (p): A, A plus p percent of A,
                            ' A times r, p percent of that product, and the sum of the last two.
                            ' Math.Round uses FormLauncher.ColorSchemeIndex as its count of
                            ' decimal places.
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(RateEditItem.EditValue)
                            _maximumAmount = AmountEdit.EditValue
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximumAmount)
                            ' Worked example with A = 100, p = 18, r = 1.5 and two decimal places:
                            ' this line gives 118, then 150, then 27 (18 percent of 150), and
                            ' finally 177 as the last value. Note that 118 is not rounded, while
                            ' the later three values are.
                            _minimumAmount = _maximumAmount + _maximumAmount * oran / 100
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimumAmount)
                            ' _minimumAmount is overwritten here and _maximumAmount two lines
                            ' below, and each is read before being replaced, so reordering these
                            ' lines changes every value written after them. Math.Round rounds half
                            ' to even, so 2.125 at two places becomes 2.12. A ColorSchemeIndex
                            ' outside the range Math.Round accepts throws and rolls the posting
                            ' back.
                            _minimumAmount = Math.Round(_maximumAmount * RateEditItem.EditValue, FormLauncher.ColorSchemeIndex)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimumAmount)
                            _maximumAmount = Math.Round(_minimumAmount * oran / 100, FormLauncher.ColorSchemeIndex)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximumAmount)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimumAmount + _maximumAmount)
                            mysorgu &= CallerVerifier.GetString2(-1142364392)
                            sorgu.CommandText = mysorgu
                            ' After the dependent row is written, and only when fvar was True, the
                            ' advanced cvar is written in a statement keyed by the fhes value.
                            sorgu.ExecuteNonQuery()
                            If fvar = True Then
                                mysorgu = CallerVerifier.GetString2(-1144510890) & cvar.ToString & CallerVerifier.GetString2(-1144354543) & fhes.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sorgu.CommandText = mysorgu
                                sorgu.ExecuteNonQuery()
                            End If
                        Else
                            ' A non-positive key shows a warning and leaves the method without
                            ' Commit. Exit Sub still runs Finally, and closing a SqlConnection
                            ' that has a pending transaction rolls that transaction back, so the
                            ' first-account row is not kept.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363406)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' The second account goes through the same three lookups as fhes, reusing
                        ' tck, cidd, fvar and cvar. tck again falls back to the SecondAccountEdit
                        ' value when the lookup yields 0.
                        mysorgu = CallerVerifier.GetString2(-1144355073) & SecondAccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        tck = sorgu.ExecuteScalar
                        If tck = 0 Then
                            tck = SecondAccountEdit.EditValue
                        End If
                        mysorgu = CallerVerifier.GetString2(-1144355187) & SecondAccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu

                        cidd = sorgu.ExecuteScalar()

                        mysorgu = CallerVerifier.GetString2(-1144511328) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        fvar = sorgu.ExecuteScalar
                        ' When fvar is True, cvar is reloaded from the lookup keyed by this
                        ' account's tck and increased by one before it is embedded and written
                        ' back.
                        If fvar = True Then
                            mysorgu = CallerVerifier.GetString2(-1144511385) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = mysorgu
                            cvar = sorgu.ExecuteScalar
                            cvar = cvar + 1
                        End If
                        ' The second-account row carries _recordId, _periodId, the account, cidd,
                        ' cvar, date, time, hescari and lenk, but none of the six amounts, and it
                        ' uses its own leading command text.
                        mysorgu = CallerVerifier.GetString2(-1142363531) & _recordId.ToString & CallerVerifier.GetString2(-1144066343) & _periodId.ToString & CallerVerifier.GetString2(-1144066343) & SecondAccountEdit.EditValue & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(If(cidd, String.Empty)) & CallerVerifier.GetString2(-1144016215) & cvar.ToString & CallerVerifier.GetString2(-1144279618) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144279628) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & hescari.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & lenk.EditValue & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteScalar()

                        ' The same fixed command as after the first write runs again. Its result
                        ' goes into _pageSize, the key for the grid rows, the follow-ups and the
                        ' final pair of statements, and a result of 0 or less takes the warning
                        ' branch.
                        sorgu.CommandText = CallerVerifier.GetString2(-1144354481)
                        _pageSize = sorgu.ExecuteScalar
                        If _pageSize > 0 Then
                            ' Each data row of LinesGridView becomes one statement keyed by
                            ' _pageSize. An empty grid (DataRowCount 0) skips the loop, and the
                            ' posting continues with the second record holding no dependent rows.
                            For i As Integer = 0 To LinesGridView.DataRowCount - 1
                                ' Columns are looked up by field name on every pass. The first and
                                ' third cell values are appended as they are, the two text cells
                                ' go through EscapeQuotes and are wrapped in fixed pieces, and the
                                ' seven cells between them go through NormalizeDecimalPoint.
                                mysorgu = CallerVerifier.GetString2(-1143767166) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144853677)))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                                mysorgu += CallerVerifier.GetString2(-1144066343) & LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144126548))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144110079))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144295311))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144863899))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144010416))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144113078))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                                mysorgu &= CallerVerifier.GetString2(-1142364392)
                                sorgu.CommandText = mysorgu
                                sorgu.ExecuteNonQuery()
                            Next
                            ' The counter write for the second account mirrors the first one: it
                            ' runs only when fvar is True and is keyed by the SecondAccountEdit
                            ' value.
                            If fvar = True Then
                                mysorgu = CallerVerifier.GetString2(-1144510890) & cvar.ToString & CallerVerifier.GetString2(-1144354543) & SecondAccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sorgu.CommandText = mysorgu
                                sorgu.ExecuteNonQuery()
                            End If
                        Else
                            ' A non-positive second key also ends the method through Finally
                            ' without Commit. Closing the connection discards both records and the
                            ' counter writes already made in this transaction.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' Four follow-up statements run on _lastRecordNo, with
                        ' FormLauncher.ColorSchemeIndex spliced into the first of them four times
                        ' and into the second once. The identical four then run on _pageSize, so
                        ' both records go through the same steps in the same order.
                        mysorgu = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _lastRecordNo.ToString
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144353112) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144253922)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144509510) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()

                        mysorgu = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _pageSize.ToString
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144353112) & _pageSize.ToString & CallerVerifier.GetString2(-1144253922)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144509510) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()

                        ' Two more statements act only on _lastRecordNo. The first is assembled
                        ' from several fixed pieces plus one piece chosen by IIf on
                        ' DataAccess.IsDirty.
                        mysorgu = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144509953) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()

                        ' The same two-key template runs twice with the keys swapped, so each key
                        ' is written once in each position. For example, keys 501 and 502 produce
                        ' one statement with (501, 502) and one with (502, 501).
                        mysorgu = CallerVerifier.GetString2(-1143406014) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144066343) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1143406014) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()

                        ' Commit is reached only after every statement above succeeded. This
                        ' method makes Print and Preview visible only after that point, so a
                        ' rolled-back posting does not reveal them.
                        tran.Commit()

                        PrintButton.Visible = True
                        PreviewButton.Visible = True

                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142359993)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        ' Any exception inside the transaction rolls back every statement of this
                        ' posting. This includes a failed lookup, a cast of an EditValue that
                        ' cannot convert, or a database error. The raw exception text is then
                        ' shown untranslated, with a translated caption.
                        tran.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Finally runs after success, after a failure and on both Exit Sub paths,
                        ' so the connection is closed in each case.
                        db.Close()
                    End Try

                Else

                    ' The OleDb branch runs the same steps on DataAccess2.ConnectionString. The
                    ' lookups for tck and cidd, the date and time pieces of the two rows, the
                    ' key-reading command and the Tag lookup for _sortKey use their own command
                    ' texts. The fvar and counter statements, the row bodies and the final pair of
                    ' statements share the SqlClient texts.
                    Dim db As New OleDbConnection(DataAccess2.ConnectionString)
                    Dim sorgu As New OleDbCommand
                    If db.State = ConnectionState.Closed Then
                        db.Open()
                    End If
                    Dim tran As OleDbTransaction
                    ' OleDb also rejects a command on a connection with a pending local
                    ' transaction unless the command's Transaction property is set, which is why
                    ' sorgu is bound before the first ExecuteScalar.
                    tran = db.BeginTransaction
                    sorgu.Connection = db
                    sorgu.Transaction = tran

                    Try
                        Dim mysorgu As String
                        Dim altsorgu As String
                        Dim tck As Integer
                        Dim cvar As Integer
                        Dim oran As Decimal
                        mysorgu = CallerVerifier.GetString2(-1144349925) & fhes.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        ' As in the SqlClient branch, a missing match converts to 0 and tck falls
                        ' back to the fhes value.
                        tck = sorgu.ExecuteScalar
                        If tck = 0 Then
                            tck = fhes.EditValue
                        End If
                        mysorgu = CallerVerifier.GetString2(-1144509307) & fhes.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu

                        Dim cidd As String
                        cidd = sorgu.ExecuteScalar

                        mysorgu = CallerVerifier.GetString2(-1144511328) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        ' fvar is looked up by the resolved tck. cvar advances by one only when
                        ' fvar is True and otherwise stays at 0.
                        Dim fvar As Boolean = sorgu.ExecuteScalar

                        If fvar = True Then
                            mysorgu = CallerVerifier.GetString2(-1144511385) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = mysorgu
                            cvar = sorgu.ExecuteScalar
                            cvar = cvar + 1
                        End If

                        ' This row has the same content as the SqlClient first-account row, but
                        ' its date and time are wrapped in different fixed pieces.
                        mysorgu = CallerVerifier.GetString2(-1142364452) & _recordId.ToString & CallerVerifier.GetString2(-1144066343) & _periodId.ToString & CallerVerifier.GetString2(-1144066343) & fhes.EditValue & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(If(cidd, String.Empty)) & CallerVerifier.GetString2(-1144016215) & cvar.ToString & CallerVerifier.GetString2(-1144275105) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144165470) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & hescari.EditValue.ToString & CallerVerifier.GetString2(-1144120393) & AppHelper.NormalizeDecimalPoint(fhen.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(fhem.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(hesbor.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(hesalc.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TotalEdit.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(GrandTotalEdit.EditValue) & CallerVerifier.GetString2(-1144066343) & lenk.EditValue & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteScalar()
                        sorgu.CommandText = CallerVerifier.GetString2(-1144349263)
                        ' This branch's own key-reading command fills _lastRecordNo, and a result
                        ' of 0 or less takes the warning branch below.
                        _lastRecordNo = sorgu.ExecuteScalar
                        If _lastRecordNo > 0 Then
                            mysorgu = CallerVerifier.GetString2(-1142364178) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144066343) & SourceTagLabel.Tag
                            altsorgu = CallerVerifier.GetString2(-1143434314) & SourceTagLabel.Tag & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = altsorgu
                            _sortKey = sorgu.ExecuteScalar
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_sortKey) & CallerVerifier.GetString2(-1144101247)
                            altsorgu = CallerVerifier.GetString2(-1144225717) & SourceTagLabel.Tag & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = altsorgu
                            _selectedId = sorgu.ExecuteScalar
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & _selectedId.ToString
                            altsorgu = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & SourceTagLabel.Tag & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = altsorgu
                            oran = sorgu.ExecuteScalar
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(oran)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(RateEditItem.EditValue)
                            ' The amounts follow the same formulas and order as in the SqlClient
                            ' branch. For example, A = 200, p = 10 and r = 0.5 at two places give
                            ' 200, 220, 100, 10 and 110.
                            _maximumAmount = AmountEdit.EditValue
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximumAmount)
                            _minimumAmount = _maximumAmount + _maximumAmount * oran / 100
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimumAmount)
                            _minimumAmount = Math.Round(_maximumAmount * RateEditItem.EditValue, FormLauncher.ColorSchemeIndex)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimumAmount)
                            _maximumAmount = Math.Round(_minimumAmount * oran / 100, FormLauncher.ColorSchemeIndex)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximumAmount)
                            mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimumAmount + _maximumAmount)
                            mysorgu &= CallerVerifier.GetString2(-1142364392)
                            sorgu.CommandText = mysorgu
                            sorgu.ExecuteNonQuery()
                            If fvar = True Then
                                mysorgu = CallerVerifier.GetString2(-1144510890) & cvar.ToString & CallerVerifier.GetString2(-1144354543) & fhes.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sorgu.CommandText = mysorgu
                                sorgu.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363406)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ' Leaving here skips Commit. Finally then closes the connection while
                            ' the transaction is still uncommitted.
                            Exit Sub
                        End If

                        ' The second account reuses tck, cidd, fvar and cvar with this branch's
                        ' lookup texts, and tck falls back to the SecondAccountEdit value when it
                        ' is 0.
                        mysorgu = CallerVerifier.GetString2(-1144349925) & SecondAccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        tck = sorgu.ExecuteScalar
                        If tck = 0 Then
                            tck = SecondAccountEdit.EditValue
                        End If

                        mysorgu = CallerVerifier.GetString2(-1144509307) & SecondAccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu

                        cidd = sorgu.ExecuteScalar()
                        mysorgu = CallerVerifier.GetString2(-1144511328) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        fvar = sorgu.ExecuteScalar
                        If fvar = True Then
                            mysorgu = CallerVerifier.GetString2(-1144511385) & tck.ToString & CallerVerifier.GetString2(-1144100262)
                            sorgu.CommandText = mysorgu
                            cvar = sorgu.ExecuteScalar
                            cvar = cvar + 1
                        End If
                        mysorgu = CallerVerifier.GetString2(-1142363531) & _recordId.ToString & CallerVerifier.GetString2(-1144066343) & _periodId.ToString & CallerVerifier.GetString2(-1144066343) & SecondAccountEdit.EditValue & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(If(cidd, String.Empty)) & CallerVerifier.GetString2(-1144016215) & cvar.ToString & CallerVerifier.GetString2(-1144275105) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144165470) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144016215) & hescari.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & lenk.EditValue & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteScalar()
                        sorgu.CommandText = CallerVerifier.GetString2(-1144349263)
                        ' _pageSize is read with this branch's key-reading command and keys the
                        ' grid rows, the follow-ups and the final pair of statements.
                        _pageSize = sorgu.ExecuteScalar
                        If _pageSize > 0 Then
                            ' The grid loop is identical to the SqlClient one, and an empty grid
                            ' writes no dependent rows.
                            For i As Integer = 0 To LinesGridView.DataRowCount - 1
                                mysorgu = CallerVerifier.GetString2(-1143767166) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144853677)))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                                mysorgu += CallerVerifier.GetString2(-1144066343) & LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144212466)))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144125052))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144126548))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144110079))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144295311))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144863899))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144010416))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144113078))))
                                mysorgu = mysorgu & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(LinesGridView.GetRowCellValue(i, LinesGridView.Columns(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                                mysorgu &= CallerVerifier.GetString2(-1142364392)
                                sorgu.CommandText = mysorgu
                                sorgu.ExecuteNonQuery()
                            Next
                            If fvar = True Then
                                mysorgu = CallerVerifier.GetString2(-1144510890) & cvar.ToString & CallerVerifier.GetString2(-1144354543) & SecondAccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sorgu.CommandText = mysorgu
                                sorgu.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' Six follow-up statements run per key here, instead of the SqlClient
                        ' branch's four. The first one also embeds a path from
                        ' DataAccess.BuildQualifiedPath and ends with the key itself rather than a
                        ' closing piece.
                        mysorgu = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144508837) & _lastRecordNo.ToString
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _lastRecordNo.ToString
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144508455) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144298779) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144298497) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144153456)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144298284) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()

                        ' The same six statements repeat for _pageSize in the same order, so both
                        ' records receive identical follow-up processing.
                        mysorgu = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144508837) & _pageSize.ToString
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _pageSize.ToString
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144508455) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144298779) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144298497) & _pageSize.ToString & CallerVerifier.GetString2(-1144153456)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1144298284) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()

                        ' The keys are written in both orders, as in the SqlClient branch, just
                        ' before the commit.
                        mysorgu = CallerVerifier.GetString2(-1143406014) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144066343) & _pageSize.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        mysorgu = CallerVerifier.GetString2(-1143406014) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & _lastRecordNo.ToString & CallerVerifier.GetString2(-1144100262)
                        sorgu.CommandText = mysorgu
                        sorgu.ExecuteNonQuery()
                        ' Commit runs only after all statements for both keys have succeeded, and
                        ' only then are Print and Preview shown.
                        tran.Commit()

                        PrintButton.Visible = True
                        PreviewButton.Visible = True

                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142359993)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        ' Rollback undoes every statement since BeginTransaction, including the
                        ' counter writes. If Rollback itself throws, Finally still closes the
                        ' connection and the outer handler shows that error.
                        tran.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' The connection is closed on every path out of this Try, including the
                        ' two Exit Sub returns.
                        db.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' This handler shows errors from the gate checks, from opening either connection or
            ' beginning its transaction, and from the inner Catch or Finally blocks, each with the
            ' same translated caption.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
