' Saves a batch of selected items in one database transaction. For each item whose code passes
' IsCodeInGrid, it creates one new record and then runs a fixed series of follow-up statements
' keyed to the new id and the source item id. DataAccess.IsDirty picks the path: SqlClient on
' DataAccess.ConnectionString, or OleDb on DataAccess2.ConnectionString. Both paths run the same
' steps: customer lookups, per-item inserts, a confirmation prompt, then commit or rollback. New
' ids are gathered in _savedIds and, only after the user confirms and the commit succeeds, joined
' into _savedIdText; the OleDb path may then push them to an external store.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchSaveForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the user confirmed and the transaction was committed. Every other
    ''' exit returns False: failed validation, a missing new id, a declined prompt or any exception.
    ''' Each exit that comes after the transaction has begun rolls it back first.
    ''' </summary>
    Private Function SaveBatch() As Boolean
        Try

            ' Validation runs before any connection is opened, so invalid input costs no database
            ' work and leaves nothing to roll back.
            If Not ValidateInput() Then Return False
            ' zamar and zdisc are read once, outside either transaction, and are reused for every
            ' item. They are only embedded in the insert text of the non-1 FormatRadio branch.
            Dim zamar As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim zdisc As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))

            ' sequenceNo stays 0 when sequencing is off; the insert builders test for 0 to decide
            ' whether to embed a number or fixed text.
            Dim sequenceNo As Integer = 0
            Dim pathText As String = String.Empty
            Dim itemId As Integer
            Dim satuanPembelian As Integer
            Dim groupCount As Integer
            ' The two branches mirror each other step for step; a change to one usually needs the
            ' same change in the other, keeping each branch's own command texts.
            If DataAccess.IsDirty Then
                Dim sqlCon As New System.Data.SqlClient.SqlConnection(DataAccess.ConnectionString)
                Dim sqlcmd As New System.Data.SqlClient.SqlCommand
                Dim sqlTrans As System.Data.SqlClient.SqlTransaction
                ' The connection, the transaction and the command are tied together before any
                ' statement runs, so every later ExecuteScalar and ExecuteNonQuery is part of this
                ' one transaction.
                If sqlCon.State = ConnectionState.Closed Then sqlCon.Open()
                sqlTrans = sqlCon.BeginTransaction
                sqlcmd.Connection = sqlCon
                sqlcmd.Transaction = sqlTrans


                ' Ids left over from an earlier attempt are dropped so that _savedIdText only ever
                ' reflects the batch committed by this call.
                _savedIds.Clear()
                _savedIdText = String.Empty

                Try
                    ' The bar runs from 0 to the number of selected files in steps of 1, so each
                    ' loop pass advances it by one item. With 4 files, each step adds 25 percent.
                    LoadProgress.Properties.Step = 1
                    LoadProgress.Properties.PercentView = True
                    LoadProgress.Properties.Maximum = _selectedFiles.Length
                    LoadProgress.Properties.Minimum = 0
                    LoadProgress.EditValue = 0
                    FilterTextEdit.EditValue = 0

                    ' _currentFile holds the command text being run at each step; it is reused
                    ' throughout rather than kept per statement.
                    _currentFile = CallerVerifier.GetString2(-1144355073) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _customerId = sqlcmd.ExecuteScalar
                    ' When the lookup yields 0, the selected TypeLookUp2 value itself is used as
                    ' the customer id; for example, a lookup of 0 for a selection of 7 gives
                    ' _customerId 7.
                    If _customerId = 0 Then _customerId = TypeLookUp2.EditValue

                    ' The prefix, the sequencing flag and the export flag are all read per
                    ' customer, once before the loop, and apply to every item in the batch.
                    _currentFile = CallerVerifier.GetString2(-1144355187) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _customerPrefix = sqlcmd.ExecuteScalar


                    _currentFile = CallerVerifier.GetString2(-1144511328) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _useSequence = sqlcmd.ExecuteScalar


                    _currentFile = CallerVerifier.GetString2(-1144355303) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _useExport = sqlcmd.ExecuteScalar


                    ' Items are processed in the order held in _selectedFiles. An empty array
                    ' skips the loop, yet the user is still asked to confirm an empty transaction.
                    For i = 0 To _selectedFiles.Length - 1
                        ' The progress bar is stepped before the item is processed, so it counts
                        ' items started. Update and Refresh repaint the bar and the 1-based
                        ' counter while the loop keeps the UI thread busy.
                        LoadProgress.PerformStep()
                        LoadProgress.Update()
                        FilterTextEdit.EditValue = i + 1
                        FilterTextEdit.Refresh()

                        itemId = _selectedFiles(i)


                        ' The item's unit code is read first; it decides whether the item is saved
                        ' at all and supplies the fallback unit lookup.
                        _currentFile = CallerVerifier.GetString2(-1143800793) & itemId.ToString & CallerVerifier.GetString2(-1144198236)
                        sqlcmd.CommandText = _currentFile
                        satuanPembelian = sqlcmd.ExecuteScalar

                        ' Items whose code fails IsCodeInGrid are passed over silently: nothing is
                        ' inserted and nothing is added to _savedIds.
                        If IsCodeInGrid(satuanPembelian) Then
                            ' A valid TypeLookUp selection overrides the unit for every item in
                            ' the batch; only without one is the unit looked up per item from
                            ' satuanPembelian.
                            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                                _unitValue = TypeLookUp.EditValue.ToString
                            Else
                                _currentFile = CallerVerifier.GetString2(-1143800350) & satuanPembelian.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                _unitValue = sqlcmd.ExecuteScalar
                                ' A lookup result of 0 is replaced by the fixed text from
                                ' GetString2(-1144224437), the same text used below when the
                                ' sequence number or the group count is 0.
                                If _unitValue = 0 Then _unitValue = CallerVerifier.GetString2(-1144224437)
                            End If


                            ' The counter is read again for each item inside the transaction and
                            ' then incremented locally by one. For example, a stored value of 41
                            ' gives this item the number 42.
                            If _useSequence Then
                                _currentFile = CallerVerifier.GetString2(-1144511385) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sequenceNo = sqlcmd.ExecuteScalar

                                sequenceNo += 1
                            Else
                                ' With sequencing off, the prefix is blanked for this and every
                                ' later item, and the number 0 makes the insert embed fixed text
                                ' instead of a number.
                                _customerPrefix = String.Empty
                                sequenceNo = 0
                            End If

                            ' FormatRadio value 1 selects a shorter insert built from the type,
                            ' prefix, number, date, time and item id. Any other value adds zamar,
                            ' zdisc, the group count, the target and the unit.
                            If FormatRadio.EditValue = 1 Then
                                _currentFile = CallerVerifier.GetString2(-1143800388) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_customerPrefix) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNo = 0, CallerVerifier.GetString2(-1144224437), sequenceNo.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateEditor.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(TimeEditor.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1143799811) & CallerVerifier.GetString2(-1143799961) & CallerVerifier.GetString2(-1143815944) & CallerVerifier.GetString2(-1143816128) & CallerVerifier.GetString2(-1143816184) & itemId.ToString & CallerVerifier.GetString2(-1144198236)
                            Else
                                ' The group count is read per item before the insert text is
                                ' built; a count of 0 is embedded as the fixed text rather than as
                                ' "0".
                                _currentFile = CallerVerifier.GetString2(-1144354850) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                groupCount = sqlcmd.ExecuteScalar
                                ' When IncludeCheck is ticked, a fixed text is embedded in place
                                ' of the TargetLookUp value. Free-text values pass through
                                ' AppHelper.EscapeQuotes, and the date passes through
                                ' AppHelper.SwapDayMonthFormat, before being embedded.
                                _currentFile = CallerVerifier.GetString2(-1143815706) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_customerPrefix) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNo = 0, CallerVerifier.GetString2(-1144224437), sequenceNo.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateEditor.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(TimeEditor.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(zamar) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(zdisc) & CallerVerifier.GetString2(-1144016215) & IIf(groupCount = 0, CallerVerifier.GetString2(-1144224437), groupCount.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(IncludeCheck.Checked, CallerVerifier.GetString2(-1143815888), TargetLookUp.EditValue) & CallerVerifier.GetString2(-1143815934) & _unitValue & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143816184) & itemId.ToString & CallerVerifier.GetString2(-1144198236)
                            End If
                            ' The insert is sent through ExecuteScalar and its result is
                            ' discarded; the new id is fetched separately by the next statement on
                            ' the same connection and transaction.
                            sqlcmd.CommandText = _currentFile
                            sqlcmd.ExecuteScalar()

                            ' Fetching the id right after the insert, on the same command, ties
                            ' the value to the row just created.
                            sqlcmd.CommandText = CallerVerifier.GetString2(-1144203384)
                            _newId = sqlcmd.ExecuteScalar
                            ' Any id of 0 or below aborts the whole batch, including items already
                            ' inserted in earlier passes.
                            If _newId > 0 Then
                                _savedIds.Add(_newId)

                                ' The path text is only built when ActiveCheck is ticked.
                                ' Otherwise the next statement embeds fixed text, so pathText from
                                ' a previous item is never used.
                                If ActiveCheck.Checked Then
                                    _currentFile = CallerVerifier.GetString2(-1144043470) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143815919) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = _currentFile
                                    pathText = sqlcmd.ExecuteScalar
                                    ' The looked-up path is escaped and then wrapped in the
                                    ' GetString2(-1144101247) text on both sides before being
                                    ' embedded.
                                    pathText = CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(pathText) & CallerVerifier.GetString2(-1144101247)
                                End If

                                ' The export flag read before the loop selects
                                ' DataAccess.ExportFolderName or a fixed text.
                                ' DataAccess.AppDataFolderName is appended as well.
                                _currentFile = CallerVerifier.GetString2(-1143815226) & _newId.ToString & CallerVerifier.GetString2(-1143815067) & IIf(ActiveCheck.Checked, pathText, CallerVerifier.GetString2(-1144123118)) & CallerVerifier.GetString2(-1144066343) & IIf(_useExport, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143814713) & CallerVerifier.GetString2(-1143814818) & itemId.ToString & CallerVerifier.GetString2(-1143814898) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' The counter update runs only after the record exists, so a
                                ' failed insert never advances the stored sequence.
                                If _useSequence Then

                                    _currentFile = CallerVerifier.GetString2(-1144354519) & CStr(sequenceNo) & CallerVerifier.GetString2(-1144354543) & _customerId.ToString & CallerVerifier.GetString2(-1144354075) & CStr(sequenceNo) & CallerVerifier.GetString2(-1144354057)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                End If

                                ' FormLauncher.ColorSchemeIndex is embedded four times in this
                                ' statement and once in the next, all for the same new id.
                                _currentFile = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353703) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _newId.ToString
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144353112) & _newId.ToString & CallerVerifier.GetString2(-1144253922)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' The GetString2 fragment chosen depends on DataAccess.IsDirty,
                                ' which selected this branch on entry.
                                _currentFile = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144509953) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' Three extra statements run only when the second character of
                                ' FormLauncher.CodeChars matches the fixed text.
                                If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then

                                    _currentFile = CallerVerifier.GetString2(-1144351625) & _newId.ToString & CallerVerifier.GetString2(-1144051193)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                    ' The amount is turned into text and passed through
                                    ' AppHelper.NormalizeDecimalPoint before being embedded, twice
                                    ' in the same statement.
                                    _currentFile = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                    _currentFile = CallerVerifier.GetString2(-1144350654) & _newId.ToString & CallerVerifier.GetString2(-1144350345) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                End If

                                ' From here on each statement links or copies data between the
                                ' source item id and the new id; every one runs inside the same
                                ' transaction, so a failure in any of them undoes the whole batch.
                                _currentFile = CallerVerifier.GetString2(-1143814425) & _newId.ToString & CallerVerifier.GetString2(-1143814530) & itemId.ToString & CallerVerifier.GetString2(-1144253922)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1143814205) & _newId.ToString & CallerVerifier.GetString2(-1143814269) & itemId.ToString & CallerVerifier.GetString2(-1144100262)

                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144350035) & IIf(_useExport, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143814290) & itemId.ToString & CallerVerifier.GetString2(-1143814326) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144509247) & _newId.ToString & CallerVerifier.GetString2(-1144120393) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' This uses the same statement text as the one above with the two
                                ' ids in the opposite order, so both orderings of the pair are
                                ' issued.
                                _currentFile = CallerVerifier.GetString2(-1144509247) & itemId.ToString & CallerVerifier.GetString2(-1144066343) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144509510) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' The last statement for each item is keyed to the source item id
                                ' alone.
                                _currentFile = CallerVerifier.GetString2(-1144351891) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                            Else

                                ' The warning is shown before the rollback, so the batch is undone
                                ' only after the user dismisses it.
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                sqlTrans.Rollback()
                                Return False

                            End If

                        End If

                    Next

                    ' The inner Try covers the prompt and the commit, so an exception there is
                    ' reported and rolled back here rather than by the outer handler.
                    Try
                        ' Yes/No/Cancel with the second button as default makes No the Enter-key
                        ' choice; only an explicit Yes commits, while No, Cancel or closing the
                        ' box all roll back.
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143814314)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                            sqlTrans.Commit()
                            ' _savedIdText is built only after a successful commit, from ids in
                            ' the order they were created.
                            _savedIdText = GridHelper.JoinIntegerList(_savedIds, CallerVerifier.GetString2(-1144066343), True)

                            ' After a commit, saving is disabled and clearing is enabled, so the
                            ' same selection cannot be saved twice without resetting the form.
                            ClearButton.Enabled = True
                            SaveButton.Enabled = False
                            Return True
                        Else
                            sqlTrans.Rollback()
                            Return False
                        End If
                    Catch ex As System.Exception
                        sqlTrans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    Finally

                    End Try
                Catch ex As System.Exception
                    ' Exceptions raised while building or running any statement in the loop end up
                    ' here: the whole batch is rolled back and the message is shown.
                    sqlTrans.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    ' The connection is closed on every exit from the transaction block, including
                    ' the Return statements inside it.
                    sqlCon.Close()
                End Try

            Else

                ' The OleDb path uses its own connection string and, at several steps, its own
                ' command texts. Shared fragments such as those for the customer flags are reused
                ' unchanged.
                Dim sqlCon As New OleDbConnection(DataAccess2.ConnectionString)
                Dim sqlcmd As New OleDbCommand
                Dim sqlTrans As OleDb.OleDbTransaction
                If sqlCon.State = ConnectionState.Closed Then sqlCon.Open()
                sqlTrans = sqlCon.BeginTransaction
                sqlcmd.Connection = sqlCon
                sqlcmd.Transaction = sqlTrans


                _savedIds.Clear()
                _savedIdText = String.Empty

                Try
                    LoadProgress.Properties.Step = 1
                    LoadProgress.Properties.PercentView = True
                    LoadProgress.Properties.Maximum = _selectedFiles.Length
                    LoadProgress.Properties.Minimum = 0
                    LoadProgress.EditValue = 0
                    FilterTextEdit.EditValue = 0

                    ' Same customer resolution as the SqlClient path, including the fallback to
                    ' the TypeLookUp2 value when the lookup returns 0.
                    _currentFile = CallerVerifier.GetString2(-1144349925) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _customerId = sqlcmd.ExecuteScalar
                    If _customerId = 0 Then _customerId = TypeLookUp2.EditValue

                    _currentFile = CallerVerifier.GetString2(-1144349518) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _customerPrefix = sqlcmd.ExecuteScalar


                    _currentFile = CallerVerifier.GetString2(-1144511328) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _useSequence = sqlcmd.ExecuteScalar


                    _currentFile = CallerVerifier.GetString2(-1144355303) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlcmd.CommandText = _currentFile
                    _useExport = sqlcmd.ExecuteScalar


                    For i = 0 To _selectedFiles.Length - 1
                        LoadProgress.PerformStep()
                        LoadProgress.Update()
                        FilterTextEdit.EditValue = i + 1
                        FilterTextEdit.Refresh()

                        itemId = _selectedFiles(i)


                        _currentFile = CallerVerifier.GetString2(-1143800793) & itemId.ToString & CallerVerifier.GetString2(-1144198236)
                        sqlcmd.CommandText = _currentFile
                        satuanPembelian = sqlcmd.ExecuteScalar

                        ' As in the other branch, items failing IsCodeInGrid are skipped without a
                        ' record or an id.
                        If IsCodeInGrid(satuanPembelian) Then

                            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                                _unitValue = TypeLookUp.EditValue.ToString
                            Else

                                ' The unit fallback lookup uses a different command text from the
                                ' SqlClient path, with the same 0-to-fixed-text substitution.
                                _currentFile = CallerVerifier.GetString2(-1143813929) & satuanPembelian.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                _unitValue = sqlcmd.ExecuteScalar
                                If _unitValue = 0 Then _unitValue = CallerVerifier.GetString2(-1144224437)
                            End If

                            If _useSequence Then
                                _currentFile = CallerVerifier.GetString2(-1144511385) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sequenceNo = sqlcmd.ExecuteScalar

                                sequenceNo += 1
                            Else
                                _customerPrefix = String.Empty
                                sequenceNo = 0
                            End If

                            ' This differs from the SqlClient insert only in the fragments that
                            ' surround the date and the time.
                            If FormatRadio.EditValue = 1 Then
                                _currentFile = CallerVerifier.GetString2(-1143800388) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_customerPrefix) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNo = 0, CallerVerifier.GetString2(-1144224437), sequenceNo.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateEditor.Text) & CallerVerifier.GetString2(-1144349246) & AppHelper.EscapeQuotes(TimeEditor.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1143799811) & CallerVerifier.GetString2(-1143799961) & CallerVerifier.GetString2(-1143815944) & CallerVerifier.GetString2(-1143816128) & CallerVerifier.GetString2(-1143816184) & itemId.ToString & CallerVerifier.GetString2(-1144198236)
                            Else
                                _currentFile = CallerVerifier.GetString2(-1143814025) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                groupCount = sqlcmd.ExecuteScalar
                                _currentFile = CallerVerifier.GetString2(-1143815706) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_customerPrefix) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNo = 0, CallerVerifier.GetString2(-1144224437), sequenceNo.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateEditor.Text) & CallerVerifier.GetString2(-1144349246) & AppHelper.EscapeQuotes(TimeEditor.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(zamar) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(zdisc) & CallerVerifier.GetString2(-1144016215) & IIf(groupCount = 0, CallerVerifier.GetString2(-1144224437), groupCount.ToString) & CallerVerifier.GetString2(-1144066343) & IIf(IncludeCheck.Checked, CallerVerifier.GetString2(-1143815888), TargetLookUp.EditValue) & CallerVerifier.GetString2(-1143815934) & _unitValue & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143816184) & itemId.ToString & CallerVerifier.GetString2(-1144198236)
                            End If
                            sqlcmd.CommandText = _currentFile
                            sqlcmd.ExecuteScalar()

                            ' The new id is fetched with a command text specific to this path,
                            ' immediately after the insert on the same transaction.
                            sqlcmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            _newId = sqlcmd.ExecuteScalar
                            If _newId > 0 Then

                                If ActiveCheck.Checked Then
                                    _currentFile = CallerVerifier.GetString2(-1144043470) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143815919) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = _currentFile
                                    pathText = sqlcmd.ExecuteScalar
                                    pathText = CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(pathText) & CallerVerifier.GetString2(-1144101247)
                                End If

                                ' Unlike the other branch, the id is recorded after the path
                                ' lookup. Either way it only becomes visible through _savedIdText
                                ' after a commit.
                                _savedIds.Add(_newId)

                                ' Here a fixed GetString2 text takes the place of
                                ' DataAccess.ExportFolderName when the export flag is set, and no
                                ' data folder name is appended.
                                _currentFile = CallerVerifier.GetString2(-1143814136) & _newId.ToString & CallerVerifier.GetString2(-1143815067) & IIf(ActiveCheck.Checked, pathText, CallerVerifier.GetString2(-1144123118)) & CallerVerifier.GetString2(-1144066343) & IIf(_useExport, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143814713) & CallerVerifier.GetString2(-1143814818) & itemId.ToString & CallerVerifier.GetString2(-1143813463)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                If _useSequence Then

                                    ' The counter update on this path is keyed by the customer id
                                    ' and the new id rather than by the sequence number.
                                    _currentFile = CallerVerifier.GetString2(-1143813499) & _customerId.ToString & CallerVerifier.GetString2(-1143813183) & _newId.ToString & CallerVerifier.GetString2(-1143813210)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                End If

                                ' In addition to the colour scheme index, this path embeds a path
                                ' built by DataAccess.BuildQualifiedPath.
                                _currentFile = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1143813262) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348912) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _newId.ToString
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144508455) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144298779) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144298497) & _newId.ToString & CallerVerifier.GetString2(-1144153456)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' Same gate as the SqlClient path: the second character of
                                ' FormLauncher.CodeChars against the fixed text, guarding the
                                ' pending-amount statements.
                                If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then

                                    _currentFile = CallerVerifier.GetString2(-1144298473) & _newId.ToString & CallerVerifier.GetString2(-1144051193)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                    _currentFile = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                    _currentFile = CallerVerifier.GetString2(-1144296986) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    sqlcmd.CommandText = _currentFile
                                    sqlcmd.ExecuteNonQuery()

                                End If
                                _currentFile = CallerVerifier.GetString2(-1143814425) & _newId.ToString & CallerVerifier.GetString2(-1143814530) & itemId.ToString & CallerVerifier.GetString2(-1144253922)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1143814205) & _newId.ToString & CallerVerifier.GetString2(-1143814269) & itemId.ToString & CallerVerifier.GetString2(-1144100262)

                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144350035) & IIf(_useExport, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143814290) & itemId.ToString & CallerVerifier.GetString2(-1143814326) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144509247) & _newId.ToString & CallerVerifier.GetString2(-1144120393) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144509247) & itemId.ToString & CallerVerifier.GetString2(-1144066343) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                ' The same statement text is run first for the source item id and
                                ' then for the new id.
                                _currentFile = CallerVerifier.GetString2(-1144298284) & itemId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                                _currentFile = CallerVerifier.GetString2(-1144298284) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlcmd.CommandText = _currentFile
                                sqlcmd.ExecuteNonQuery()

                            Else

                                ' A missing new id rolls back every item inserted so far in this
                                ' batch, not just the current one.
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                sqlTrans.Rollback()
                                Return False
                            End If
                        End If
                    Next
                    Try
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143814314)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                            sqlTrans.Commit()
                            _savedIdText = GridHelper.JoinIntegerList(_savedIds, CallerVerifier.GetString2(-1144066343), True)

                            ' The post-commit sync runs only when the stored setting equals 1. A
                            ' missing value defaults to False, which does not equal 1, so the sync
                            ' is skipped.
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                                _currentFile = CallerVerifier.GetString2(-1143114379) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                ' This count runs through DataAccess2 after the commit, outside
                                ' the transaction, and gates the upload for the whole batch.
                                Dim matchCount As Integer = DataAccess2.ExecuteScalarInt(_currentFile)
                                ' Any non-zero count counts as True here, so one match is enough
                                ' to sync every saved id.
                                If matchCount Then
                                    For k = 0 To _savedIds.Count - 1
                                        ' DatabaseHelper.ShopPlatform 1 routes each id to
                                        ' RemoteSync.UploadRows; any other value routes it to
                                        ' WooCommerceSync.UpdateQuantityAsync. The other arguments
                                        ' are the same fixed values for every id.
                                        If DatabaseHelper.ShopPlatform = 1 Then
                                            RemoteSync.UploadRows(_savedIds(k), 0, False)
                                        Else
                                            WooCommerceSync.UpdateQuantityAsync(_savedIds(k), 0, False, 0)
                                        End If
                                    Next
                                End If

                            End If
                            ' These button changes happen only when the commit succeeded and the
                            ' optional sync raised no exception.
                            ClearButton.Enabled = True
                            SaveButton.Enabled = False
                            Return True
                        Else
                            sqlTrans.Rollback()
                            Return False
                        End If
                    Catch ex As System.Exception
                        ' This catch also covers exceptions from the sync loop, which runs after
                        ' Commit has already returned.
                        sqlTrans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    Finally

                    End Try
                Catch ex As System.Exception
                    sqlTrans.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                    ' The OleDb connection is closed here on every exit from the transaction
                    ' block, as in the SqlClient path.
                    sqlCon.Close()
                End Try


            End If

        Catch ex As System.Exception
            ' This outermost handler catches failures before any transaction exists, such as
            ' validation, the zamar and zdisc lookups, or opening a connection, so there is
            ' nothing to roll back.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


End Class
