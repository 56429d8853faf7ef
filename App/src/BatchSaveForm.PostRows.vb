' Posts each selected grid row as a new record inside one transaction, through SqlClient when
' DataAccess.IsDirty is True and through OleDb otherwise. Both branches do the work in the same
' order. They read customer settings once, then, for every row whose flag cell is True, look up a
' code, insert a header from the form's editors, fetch the new id, add line items, and run
' follow-up statements keyed by that id and the row's _resultRows entry. A missing id or any
' exception rolls back all rows, and only a Yes at the final prompt commits.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchSaveForm
    Inherits XtraForm

    ''' <summary>
    ''' Returns True only after the final prompt is answered Yes and the commit succeeds. Every
    ''' other path returns False, and paths that have begun a transaction roll it back.
    ''' </summary>
    Private Function PostRows() As Boolean
        Try
            ' ValidateInput shows its own message, so returning here opens no connection and
            ' changes nothing.
            If Not ValidateInput() Then
                Return False 'Bilgiler Eksik
            End If
            Dim SQLcomm As SqlCommand
            Dim SQLOLDcomm As OleDbCommand
            Dim Id As Integer
            Dim OleReader As OleDbDataReader
            Dim partIndex As Integer
            Dim unitPrice As Decimal
            Dim ssa As Integer
            Dim rowSTK As DataRow
            Dim rowIndex As Integer
            Dim lineTotal As Decimal = 0
            ' Each call begins only one of Trs and OleTrs, chosen by DataAccess.IsDirty.
            Dim Trs As SqlTransaction
            Dim OleTrs As OleDbTransaction
            Dim discountAmount As Decimal = 0
            Dim netAmount As Decimal = 0
            Dim taxAmount As Decimal = 0
            Dim savedIndex As Integer
            Dim SQLcon As SqlConnection
            Dim SQLOLDcon As OleDbConnection
            Dim grossPrice As Decimal
            Dim itemName As String
            Dim itemTypeId As Integer
            Dim grandTotal As Decimal = 0
            ' Id stays 0 when the customer does not use a sequence. The header insert then puts a
            ' fixed text in its place instead of a number.
            Id = 0 'Faturanın İd si alınıyor.
            Dim Uid, G_Dep As Integer
            Dim taxRate As Decimal
            Dim oleTaxRate As Decimal
            ' Both lookup values are read once, before any transaction, and reused in the header
            ' insert of every posted row in either branch.
            Dim firstLookupValue As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim secondLookupValue As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
            Dim itemTable As DataTable
            ' pendingCount is used only after the OleDb commit, to decide whether saved ids are
            ' synced.
            Dim code, pendingCount As Integer

            '################################################# SQL SERVER SORGULARI ####################################################################
            If DataAccess.IsDirty Then 'Veriler sqlserver'a aktarılacaksa ise
                ' Every path through this block ends in a Return, so when IsDirty is True the
                ' OleDb code after it never runs.
                SQLcon = New SqlConnection(DataAccess.ConnectionString)
                SQLcomm = New SqlCommand
                ' The command is bound to the transaction, so every statement run through SQLcomm
                ' below commits or rolls back together with the others.
                If SQLcon.State = ConnectionState.Closed Then SQLcon.Open()
                Trs = SQLcon.BeginTransaction
                SQLcomm.Connection = SQLcon
                SQLcomm.Transaction = Trs

                ' Ids from an earlier call are discarded, and _savedIdText stays empty until a
                ' commit fills it.
                _savedIds.Clear()
                _savedIdText = String.Empty

                Try
                    ' The maximum is the total row count, not the number of checked rows, because
                    ' the bar steps before the row's flag is tested. With 10 rows of which 3 are
                    ' checked, it still ends at 10 of 10.
                    LoadProgress.Properties.Step = 1
                    LoadProgress.Properties.PercentView = True
                    LoadProgress.Properties.Maximum = GridDataView.DataRowCount
                    LoadProgress.Properties.Minimum = 0
                    LoadProgress.EditValue = 0

                    FilterTextEdit.EditValue = 0

                    ' If the query returns no row, ExecuteScalar gives Nothing and CInt turns it
                    ' into 0. The fallback then uses TypeLookUp2's own value as the customer id.
                    _currentFile = CallerVerifier.GetString2(-1144355073) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    SQLcomm.CommandText = _currentFile
                    _customerId = CInt(SQLcomm.ExecuteScalar)
                    If _customerId = 0 Then _customerId = CInt(TypeLookUp2.EditValue)
                    _currentFile = CallerVerifier.GetString2(-1144355187) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    SQLcomm.CommandText = _currentFile
                    ' The prefix and the two flags are read once per call for _customerId and
                    ' apply to every row posted in this call.
                    _customerPrefix = CStr(SQLcomm.ExecuteScalar)
                    _currentFile = CallerVerifier.GetString2(-1144511328) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    SQLcomm.CommandText = _currentFile
                    _useSequence = CBool(SQLcomm.ExecuteScalar)
                    _currentFile = CallerVerifier.GetString2(-1144355303) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                    SQLcomm.CommandText = _currentFile
                    _useExport = CBool(SQLcomm.ExecuteScalar)

                    For ssa = 0 To GridDataView.DataRowCount - 1
                        LoadProgress.PerformStep()
                        LoadProgress.Update()
                        ' The counter shows the 1-based position, so the first row displays 1.
                        FilterTextEdit.EditValue = ssa + 1
                        FilterTextEdit.Refresh()
                        ' A row whose cell is not True only updates progress, and nothing is
                        ' written for it.
                        If GridDataView.GetRowCellValue(ssa, GridDataView.Columns(CallerVerifier.GetString2(-1144258481))) = True Then
                            ' _resultRows was filled in grid row order during load, so index ssa
                            ' pairs this row with its own entry. The comma-separated parts of that
                            ' entry drive the link statements at the end of the row.
                            Dim faturaSıra As String = _resultRows(ssa)
                            _fileNames = faturaSıra.ToString.Split(",")
                            ' code keys the Uid lookup, the unit fallback and the header insert
                            ' for this row.
                            code = CInt(GridDataView.GetRowCellValue(ssa, GridDataView.Columns(CallerVerifier.GetString2(-1144216835))))
                            _currentFile = CallerVerifier.GetString2(-1144832159) & code.ToString & CallerVerifier.GetString2(-1144253922)
                            SQLcomm.CommandText = _currentFile
                            Uid = CInt(SQLcomm.ExecuteScalar)
                            ' A zero Uid, including the Nothing from a missing row, rolls back the
                            ' whole transaction, so rows already posted earlier in this call are
                            ' undone too.
                            If Uid = 0 Then
                                Trs.Rollback()
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143812923)), GridDataView.GetRowCellValue(ssa, GridDataView.Columns(CallerVerifier.GetString2(-1144046671)))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If
                            ' The read runs on the same transaction as the writes of earlier rows,
                            ' so it sees their changes. Id is the value read plus 1, so 41 becomes
                            ' 42.
                            If _useSequence Then
                                _currentFile = CallerVerifier.GetString2(-1144354656) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                Id = CInt(SQLcomm.ExecuteScalar)
                                Id += 1
                            Else
                                ' _useSequence does not change during the loop, so clearing the
                                ' prefix here applies to every row alike.
                                _customerPrefix = String.Empty
                                Id = 0
                            End If

                            ' When the header is built, a G_Dep of 0 is replaced by the same fixed
                            ' text used for a zero Id.
                            _currentFile = CallerVerifier.GetString2(-1144354850) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLcomm.CommandText = _currentFile
                            G_Dep = CInt(SQLcomm.ExecuteScalar)
                            ' A valid TypeLookUp selection is used for every row. Otherwise a
                            ' value is looked up per row by code, and a value equal to 0 is
                            ' replaced with that fixed text.
                            If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                                _unitValue = TypeLookUp.EditValue.ToString
                            Else
                                _currentFile = CallerVerifier.GetString2(-1143800350) & code.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                _unitValue = CStr(SQLcomm.ExecuteScalar)
                                If _unitValue = 0 Then _unitValue = CallerVerifier.GetString2(-1144224437)
                            End If
                            ' The header statement is assembled by concatenation. Text values go
                            ' through AppHelper.EscapeQuotes, and the date text is first reordered
                            ' by AppHelper.SwapDayMonthFormat; TargetLookUp.EditValue and
                            ' _unitValue are appended as they are.
                            _currentFile = CallerVerifier.GetString2(-1143813024) & code.ToString & CallerVerifier.GetString2(-1144066343) & Uid.ToString & CallerVerifier.GetString2(-1144120393) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_customerPrefix) & CallerVerifier.GetString2(-1144016215) & IIf(Id = 0, CallerVerifier.GetString2(-1144224437), Id.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(AppHelper.SwapDayMonthFormat(DateEditor.Text)) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(TimeEditor.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookupValue) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookupValue) & CallerVerifier.GetString2(-1144016215) & IIf(G_Dep = 0, CallerVerifier.GetString2(-1144224437), G_Dep.ToString) & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1144066343) & TargetLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & _unitValue & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143114543)
                            SQLcomm.CommandText = _currentFile
                            SQLcomm.ExecuteNonQuery()
                            ' The id is read on the same command right after the insert. A value
                            ' above 0 lets the row continue, and anything else rolls back
                            ' everything.
                            SQLcomm.CommandText = CallerVerifier.GetString2(-1144354481)
                            _newId = CInt(SQLcomm.ExecuteScalar)
                            If _newId > 0 Then
                                ' _savedIds keeps posted ids in grid order. After a commit they
                                ' become _savedIdText, and the OleDb branch also syncs them.
                                _savedIds.Add(_newId)
                                ' With AutoCheck, the source lines for this row are read into
                                ' itemTable and inserted one at a time. A Nothing table inserts no
                                ' lines, but the follow-up statements still run.
                                If AutoCheck.Checked Then
                                    _currentFile = CallerVerifier.GetString2(-1143812649) & faturaSıra & CallerVerifier.GetString2(-1143812355) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143812396)
                                    itemTable = DataAccess.ReadDataTable(_currentFile, CallerVerifier.GetString2(-1143812534), SQLcomm)
                                    If itemTable IsNot Nothing Then
                                        For Each rowSTK In itemTable.Rows
                                            ' Each line statement is built in pieces: new id, item
                                            ' key, name, type, one extra looked-up value, tax
                                            ' rate, the row's multiplier value, unit price, gross
                                            ' price, and then the computed amounts.
                                            _lineSql = CallerVerifier.GetString2(-1143812517) & _newId.ToString & CallerVerifier.GetString2(-1144066343) & rowSTK(CallerVerifier.GetString2(-1144315611))
                                            _currentFile = CallerVerifier.GetString2(-1143812193) & rowSTK(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                                            SQLcomm.CommandText = _currentFile
                                            itemName = CStr(SQLcomm.ExecuteScalar)
                                            _lineSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1144101247)
                                            _currentFile = CallerVerifier.GetString2(-1143117165) & rowSTK(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                                            SQLcomm.CommandText = _currentFile
                                            itemTypeId = CInt(SQLcomm.ExecuteScalar)
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & itemTypeId.ToString
                                            ' A failure in this lookup only shows a timed alert
                                            ' and leaves its value out of the statement. The loop
                                            ' carries on with the next step instead of rolling
                                            ' back.
                                            Try
                                                ' _selectedFiles is indexed with the grid row index
                                                ' ssa, the same index used for _resultRows.
                                                _currentFile = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143436126) & _selectedFiles(ssa) & CallerVerifier.GetString2(-1144100262)
                                                SQLcomm.CommandText = _currentFile
                                                itemTypeId = CInt(SQLcomm.ExecuteScalar)
                                                ' A zero result is replaced by the fixed text used
                                                ' for other zero values.
                                                _lineSql += CallerVerifier.GetString2(-1144066343) & IIf(itemTypeId = 0, CallerVerifier.GetString2(-1144224437), itemTypeId.ToString)
                                            Catch ex As Exception
                                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143436137) & ex.Message.ToString, 10000)
                                            End Try
                                            ' The tax-rate query is keyed by
                                            ' MainMenuHelper.EditionName and the item key. A
                                            ' missing row gives Nothing, which CDec turns into 0.
                                            _currentFile = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & rowSTK(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                                            SQLcomm.CommandText = _currentFile
                                            taxRate = CDec(SQLcomm.ExecuteScalar)
                                            ' Every decimal appended to the statement is converted
                                            ' with CStr and then passed through
                                            ' AppHelper.NormalizeDecimalPoint.
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxRate))
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(rowSTK(CallerVerifier.GetString2(-1143812264))))
                                            unitPrice = CDec(rowSTK(CallerVerifier.GetString2(-1144212035)))
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(unitPrice))
                                            ' Gross price is not rounded: a unit price of 200 at
                                            ' rate 10 gives 200 + 200 × 10 / 100 = 220.
                                            grossPrice = unitPrice + unitPrice * taxRate / 100
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(grossPrice))
                                            ' lineTotal is the unit price times the row's other
                                            ' numeric value and is not rounded. With 200 and 3 it
                                            ' is 600.
                                            lineTotal = CDec(unitPrice * rowSTK(CallerVerifier.GetString2(-1143812264)))
                                            ' The discount percentage is divided by 100 and
                                            ' rounded to FormLauncher.RoundingDigits with
                                            ' midpoints away from zero. Five percent of 600 is 30,
                                            ' and at two digits 12.345 would become 12.35.
                                            discountAmount = CDec(Math.Round(lineTotal * (rowSTK(CallerVerifier.GetString2(-1144123361)) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                            ' Continuing the example, net is 600 − 30 = 570, tax
                                            ' at 10 percent is 57, and the grand total is 627,
                                            ' each rounded the same way.
                                            netAmount = Math.Round(lineTotal - discountAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            taxAmount = Math.Round(netAmount * (taxRate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            grandTotal = Math.Round(netAmount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            ' netAmount is not appended on its own. It reaches the
                                            ' statement only through taxAmount and grandTotal.
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(lineTotal))
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(grandTotal))
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(rowSTK(CallerVerifier.GetString2(-1144123361))))
                                            _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(discountAmount))
                                            ' The export flag picks one of two fixed texts, and
                                            ' the closing fragment finishes the statement before
                                            ' it runs.
                                            _lineSql += CallerVerifier.GetString2(-1144066343) & IIf(_useExport, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144150650)
                                            SQLcomm.CommandText = _lineSql
                                            SQLcomm.ExecuteNonQuery()
                                        Next
                                    End If
                                Else
                                    ' Without AutoCheck, one statement inserts the lines in bulk
                                    ' using this row's _resultRows entry. ActiveCheck selects the
                                    ' variant that embeds DataAccess.DefaultBackgroundPath six
                                    ' times.
                                    If ActiveCheck.Checked Then
                                        _currentFile = CallerVerifier.GetString2(-1143812319) & _newId.ToString & CallerVerifier.GetString2(-1143811646) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143811357) & IIf(_useExport, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143811409) & CallerVerifier.GetString2(-1143811496) & CallerVerifier.GetString2(-1143811135) & CallerVerifier.GetString2(-1143811232) & CallerVerifier.GetString2(-1143810858) & faturaSıra & CallerVerifier.GetString2(-1143810943) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                                    Else
                                        _currentFile = CallerVerifier.GetString2(-1143812319) & _newId.ToString & CallerVerifier.GetString2(-1143810945) & IIf(_useExport, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143814713) & CallerVerifier.GetString2(-1143810640) & faturaSıra & CallerVerifier.GetString2(-1143810943) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                                    End If
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                End If
                                ' The statement embeds Id and _customerId and runs only when Id
                                ' was taken from the customer's sequence.
                                If _useSequence Then
                                    _currentFile = CallerVerifier.GetString2(-1144354519) & CStr(Id) & CallerVerifier.GetString2(-1144354543) & _customerId.ToString & CallerVerifier.GetString2(-1144354075) & CStr(Id) & CallerVerifier.GetString2(-1144354057)
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                End If
                                ' From here on, statements run for every posted row, however its
                                ' lines were inserted, and each is keyed by _newId. This first one
                                ' embeds FormLauncher.ColorSchemeIndex four times.
                                _currentFile = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353703) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _newId.ToString
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144353112) & _newId.ToString & CallerVerifier.GetString2(-1144253922)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                ' Inside this branch IsDirty is True, so this IIf always chooses
                                ' its first alternative.
                                _currentFile = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144509953) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                ' Three more statements run only when the second element of
                                ' FormLauncher.CodeChars equals a fixed text.
                                ' FormLauncher.PendingAmount goes in twice, after decimal-point
                                ' normalization.
                                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                    _currentFile = CallerVerifier.GetString2(-1144351625) & _newId.ToString & CallerVerifier.GetString2(-1144051193)
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                    _currentFile = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                    _currentFile = CallerVerifier.GetString2(-1144350654) & _newId.ToString & CallerVerifier.GetString2(-1144350345) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                End If
                                ' These statements embed the row's whole comma-separated
                                ' _resultRows entry, and the first two also embed _newId.
                                _currentFile = CallerVerifier.GetString2(-1143814425) & _newId.ToString & CallerVerifier.GetString2(-1143810714) & faturaSıra.ToString & CallerVerifier.GetString2(-1143810387)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1143810427) & _newId.ToString & CallerVerifier.GetString2(-1143810469) & faturaSıra & CallerVerifier.GetString2(-1144051193)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144350035) & IIf(_useExport, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1143810524) & faturaSıra.ToString & CallerVerifier.GetString2(-1144051193)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144351891) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLcomm.CommandText = _currentFile
                                SQLcomm.ExecuteNonQuery()
                                ' For each comma-separated part, two statements run with _newId
                                ' and the part in swapped order, so an entry of 7,9 gives four
                                ' statements. An empty entry still yields one empty part, and two
                                ' statements run.
                                For partIndex = 0 To _fileNames.Length - 1
                                    _currentFile = CallerVerifier.GetString2(-1144509247) & _newId.ToString & CallerVerifier.GetString2(-1144066343) & _fileNames(partIndex) & CallerVerifier.GetString2(-1144100262)
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                    _currentFile = CallerVerifier.GetString2(-1144509247) & _fileNames(partIndex) & CallerVerifier.GetString2(-1144066343) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                    SQLcomm.CommandText = _currentFile
                                    SQLcomm.ExecuteNonQuery()
                                Next
                            Else
                                ' A new id of 0 or less rolls back the whole transaction and
                                ' stops, discarding the rows posted earlier in this call.
                                Trs.Rollback()
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                        End If
                    Next

                    ' Nothing is committed before this answer. Button2 is the default, so Enter
                    ' means No, and both No and Cancel roll back every posted row.
                    Try
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143814314)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            Trs.Commit()
                            ' The posted ids are joined with a fixed separator and kept in
                            ' _savedIdText.
                            _savedIdText = GridHelper.JoinIntegerList(_savedIds, CallerVerifier.GetString2(-1144066343), True)
                            ' After a commit, ClearButton is enabled and SaveButton is disabled.
                            ClearButton.Enabled = True
                            SaveButton.Enabled = False
                            Return True
                        End If
                        Trs.Rollback()
                        Return False
                    Catch ex As Exception
                        ' A failure while showing the prompt or committing rolls back and reports
                        ' the message.
                        Trs.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    Finally
                    End Try
                Catch ex As Exception
                    ' Any exception in the per-row work ends up here, and the rollback undoes
                    ' every row posted so far in this call.
                    Trs.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try

            End If

            ' Reached only when IsDirty is False. The SqlClient branch's steps run again on OleDb
            ' objects, with some statement texts of their own.
            SQLOLDcon = New OleDbConnection(DataAccess2.ConnectionString)
            SQLOLDcomm = New OleDbCommand
            ' A new connection is always closed at this point, so it is opened before the
            ' transaction begins.
            If SQLOLDcon.State = ConnectionState.Closed Then SQLOLDcon.Open()
            OleTrs = SQLOLDcon.BeginTransaction
            SQLOLDcomm.Connection = SQLOLDcon
            SQLOLDcomm.Transaction = OleTrs

            _savedIds.Clear()
            _savedIdText = String.Empty

            Try
                LoadProgress.Properties.Step = 1
                LoadProgress.Properties.PercentView = True
                LoadProgress.Properties.Maximum = GridDataView.DataRowCount
                LoadProgress.Properties.Minimum = 0
                LoadProgress.EditValue = 0

                FilterTextEdit.EditValue = 0

                ' The customer-id and prefix queries use different texts from the SqlClient
                ' branch, while the sequence and export-flag queries reuse the same ones.
                _currentFile = CallerVerifier.GetString2(-1144349925) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                SQLOLDcomm.CommandText = _currentFile
                _customerId = CInt(SQLOLDcomm.ExecuteScalar)
                If _customerId = 0 Then _customerId = CInt(TypeLookUp2.EditValue)
                _currentFile = CallerVerifier.GetString2(-1144349518) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                SQLOLDcomm.CommandText = _currentFile
                _customerPrefix = CStr(SQLOLDcomm.ExecuteScalar)
                _currentFile = CallerVerifier.GetString2(-1144511328) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                SQLOLDcomm.CommandText = _currentFile
                _useSequence = CBool(SQLOLDcomm.ExecuteScalar)
                _currentFile = CallerVerifier.GetString2(-1144355303) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                SQLOLDcomm.CommandText = _currentFile
                _useExport = CBool(SQLOLDcomm.ExecuteScalar)

                ' The loop follows the SqlClient branch step for step, with rowIndex in place of
                ' ssa.
                For rowIndex = 0 To GridDataView.DataRowCount - 1
                    LoadProgress.PerformStep()
                    LoadProgress.Update()
                    FilterTextEdit.EditValue = rowIndex + 1
                    FilterTextEdit.Refresh()
                    If GridDataView.GetRowCellValue(rowIndex, GridDataView.Columns(CallerVerifier.GetString2(-1144258481))) = True Then
                        Dim faturaSıra As String = _resultRows(rowIndex)
                        _fileNames = faturaSıra.ToString.Split(",")
                        code = CInt(GridDataView.GetRowCellValue(rowIndex, GridDataView.Columns(CallerVerifier.GetString2(-1144216835))))
                        _currentFile = CallerVerifier.GetString2(-1144832159) & code.ToString & CallerVerifier.GetString2(-1144253922)
                        SQLOLDcomm.CommandText = _currentFile
                        Uid = CInt(SQLOLDcomm.ExecuteScalar)
                        If Uid = 0 Then
                            OleTrs.Rollback()
                            ' Unlike the SqlClient branch, this message is built by concatenation,
                            ' without TranslationModule.Translate.
                            XtraMessageBox.Show(CStr(CallerVerifier.GetString2(-1143431444) & GridDataView.GetRowCellValue(rowIndex, GridDataView.Columns(CallerVerifier.GetString2(-1144046671))) & CallerVerifier.GetString2(-1143810289)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                        If _useSequence Then
                            ' The sequence query text differs from the SqlClient branch, and Id is
                            ' again the value read plus 1.
                            _currentFile = CallerVerifier.GetString2(-1144511385) & _customerId.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            Id = CInt(SQLOLDcomm.ExecuteScalar)
                            Id += 1
                        Else
                            _customerPrefix = String.Empty
                            Id = 0
                        End If

                        _currentFile = CallerVerifier.GetString2(-1143809854) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        SQLOLDcomm.CommandText = _currentFile
                        G_Dep = CInt(SQLOLDcomm.ExecuteScalar)

                        ' Same unit rule as the SqlClient branch, with its own lookup query text.
                        If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                            _unitValue = TypeLookUp.EditValue.ToString
                        Else
                            _currentFile = CallerVerifier.GetString2(-1143809926) & code.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            _unitValue = CStr(SQLOLDcomm.ExecuteScalar)
                            If _unitValue = 0 Then _unitValue = CallerVerifier.GetString2(-1144224437)
                        End If

                        ' The header statement matches the SqlClient one except for the fragments
                        ' around the date and time and after G_Dep.
                        _currentFile = CallerVerifier.GetString2(-1143813024) & code.ToString & CallerVerifier.GetString2(-1144066343) & Uid.ToString & CallerVerifier.GetString2(-1144120393) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_customerPrefix) & CallerVerifier.GetString2(-1144016215) & IIf(Id = 0, CallerVerifier.GetString2(-1144224437), Id.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.EscapeQuotes(AppHelper.SwapDayMonthFormat(DateEditor.Text)) & CallerVerifier.GetString2(-1144349246) & AppHelper.EscapeQuotes(TimeEditor.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookupValue) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookupValue) & CallerVerifier.GetString2(-1144016215) & IIf(G_Dep = 0, CallerVerifier.GetString2(-1144224437), G_Dep.ToString) & CallerVerifier.GetString2(-1144066343) & TargetLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & _unitValue & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1143114543)
                        SQLOLDcomm.CommandText = _currentFile
                        SQLOLDcomm.ExecuteNonQuery()
                        ' The new-id query here is a different text from the one in the SqlClient
                        ' branch.
                        SQLOLDcomm.CommandText = CallerVerifier.GetString2(-1144349263)
                        _newId = CInt(SQLOLDcomm.ExecuteScalar)
                        If _newId > 0 Then
                            _savedIds.Add(_newId)
                            If AutoCheck.Checked Then
                                ' The source lines come from a reader opened through
                                ' DataAccess2.ExecuteReaderOnConnection rather than through
                                ' SQLOLDcomm. SQLOLDcomm keeps running lookups and inserts while
                                ' that reader is open.
                                _currentFile = CallerVerifier.GetString2(-1143812649) & faturaSıra & CallerVerifier.GetString2(-1143810022)
                                OleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _currentFile, True)
                                If OleReader.HasRows Then
                                    While OleReader.Read()
                                        ' These statements have no extra looked-up segment after
                                        ' the type, so each carries one value fewer than in the
                                        ' SqlClient branch.
                                        _lineSql = CallerVerifier.GetString2(-1143114613) & _newId.ToString & CallerVerifier.GetString2(-1144066343) & OleReader(CallerVerifier.GetString2(-1144315611))
                                        _currentFile = CallerVerifier.GetString2(-1143434314) & OleReader(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                                        SQLOLDcomm.CommandText = _currentFile
                                        itemName = CStr(SQLOLDcomm.ExecuteScalar)
                                        _lineSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1144101247)
                                        _currentFile = CallerVerifier.GetString2(-1143434430) & OleReader(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                                        SQLOLDcomm.CommandText = _currentFile
                                        itemTypeId = CInt(SQLOLDcomm.ExecuteScalar)
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & itemTypeId.ToString
                                        _currentFile = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & OleReader(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                                        SQLOLDcomm.CommandText = _currentFile
                                        oleTaxRate = CDec(SQLOLDcomm.ExecuteScalar)
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(oleTaxRate))
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(OleReader(CallerVerifier.GetString2(-1143812264))))
                                        unitPrice = CDec(OleReader(CallerVerifier.GetString2(-1144212035)))
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(unitPrice))
                                        ' The amounts use the same formulas and rounding as the
                                        ' SqlClient branch, with oleTaxRate as the rate.
                                        grossPrice = unitPrice + unitPrice * oleTaxRate / 100
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(grossPrice))
                                        lineTotal = CDec(unitPrice * OleReader(CallerVerifier.GetString2(-1143812264)))
                                        discountAmount = CDec(Math.Round(lineTotal * (OleReader(CallerVerifier.GetString2(-1144123361)) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                        netAmount = Math.Round(lineTotal - discountAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                        taxAmount = Math.Round(netAmount * (oleTaxRate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                        grandTotal = Math.Round(netAmount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(lineTotal))
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(grandTotal))
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(OleReader(CallerVerifier.GetString2(-1144123361))))
                                        _lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(discountAmount))
                                        ' For a True export flag, this branch appends a different
                                        ' fixed text than the SqlClient branch.
                                        _lineSql += CallerVerifier.GetString2(-1144066343) & IIf(_useExport, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144150650)
                                        SQLOLDcomm.CommandText = _lineSql
                                        SQLOLDcomm.ExecuteNonQuery()
                                    End While
                                End If
                                ' The reader is closed after all lines are inserted and before the
                                ' sequence and follow-up statements.
                                OleReader.Close()
                            Else
                                If ActiveCheck.Checked Then
                                    _currentFile = CallerVerifier.GetString2(-1143812319) & _newId.ToString & CallerVerifier.GetString2(-1143811646) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143811357) & IIf(_useExport, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143811409) & CallerVerifier.GetString2(-1143811496) & CallerVerifier.GetString2(-1143811135) & CallerVerifier.GetString2(-1143811232) & CallerVerifier.GetString2(-1143810858) & faturaSıra & CallerVerifier.GetString2(-1143810943) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)
                                Else
                                    ' The bulk statement used without ActiveCheck starts and ends
                                    ' with texts of its own in this branch.
                                    _currentFile = CallerVerifier.GetString2(-1143809646) & _newId.ToString & CallerVerifier.GetString2(-1143810945) & IIf(_useExport, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143814713) & CallerVerifier.GetString2(-1143810640) & faturaSıra & CallerVerifier.GetString2(-1143809485)
                                End If
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                            End If
                            If _useSequence Then
                                _currentFile = CallerVerifier.GetString2(-1144354519) & CStr(Id) & CallerVerifier.GetString2(-1144354543) & _customerId.ToString & CallerVerifier.GetString2(-1144354075) & CStr(Id) & CallerVerifier.GetString2(-1144354057)
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                            End If
                            ' Unlike its SqlClient counterpart, this statement also embeds a
                            ' DataAccess.BuildQualifiedPath result.
                            _currentFile = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348912) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _newId.ToString
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1144508455) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1144298779) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1144298497) & _newId.ToString & CallerVerifier.GetString2(-1144153456)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                _currentFile = CallerVerifier.GetString2(-1144298473) & _newId.ToString & CallerVerifier.GetString2(-1144051193)
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144296986) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                            End If
                            ' This statement embeds _newId twice, once more than its SqlClient
                            ' counterpart.
                            _currentFile = CallerVerifier.GetString2(-1143814425) & _newId.ToString & CallerVerifier.GetString2(-1143810714) & faturaSıra.ToString & CallerVerifier.GetString2(-1143809044) & _newId.ToString & CallerVerifier.GetString2(-1143809040)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1143810427) & _newId.ToString & CallerVerifier.GetString2(-1143810469) & faturaSıra & CallerVerifier.GetString2(-1144051193)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1144350035) & IIf(_useExport, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            ' Same link rule as before: two statements per comma-separated part.
                            For partIndex = 0 To _fileNames.Length - 1
                                _currentFile = CallerVerifier.GetString2(-1144509247) & _newId.ToString & CallerVerifier.GetString2(-1144066343) & _fileNames(partIndex) & CallerVerifier.GetString2(-1144100262)
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                                _currentFile = CallerVerifier.GetString2(-1144509247) & _fileNames(partIndex) & CallerVerifier.GetString2(-1144066343) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                                SQLOLDcomm.CommandText = _currentFile
                                SQLOLDcomm.ExecuteNonQuery()
                            Next
                            ' In this branch, these last two statements run after the part loop.
                            _currentFile = CallerVerifier.GetString2(-1143809069) & faturaSıra & CallerVerifier.GetString2(-1144051193)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                            _currentFile = CallerVerifier.GetString2(-1144298284) & _newId.ToString & CallerVerifier.GetString2(-1144100262)
                            SQLOLDcomm.CommandText = _currentFile
                            SQLOLDcomm.ExecuteNonQuery()
                        Else
                            OleTrs.Rollback()
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                    End If
                Next

                Try
                    ' Same confirmation rule as before: only Yes commits, and Enter means No.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143814314)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        OleTrs.Commit()
                        _savedIdText = GridHelper.JoinIntegerList(_savedIds, CallerVerifier.GetString2(-1144066343), True)
                        ' After the commit, sync runs only when the settings value equals 1, and a
                        ' missing value returns False, which is not 1. If the scalar count is then
                        ' non-zero, each saved id goes to RemoteSync when SyncTarget is 1 and to
                        ' WooCommerceSync otherwise.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                            _currentFile = CallerVerifier.GetString2(-1143406055) & TypeLookUp2.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            pendingCount = DataAccess2.ExecuteScalarInt(_currentFile)
                            If pendingCount <> 0 Then
                                For savedIndex = 0 To _savedIds.Count - 1
                                    If DatabaseHelper.SyncTarget = 1 Then
                                        RemoteSync.UploadRows(_savedIds(savedIndex), 0, False)
                                    Else
                                        WooCommerceSync.UpdateQuantityAsync(_savedIds(savedIndex), 0, False, 0)
                                    End If
                                Next
                            End If
                        End If
                        ClearButton.Enabled = True
                        SaveButton.Enabled = False
                        Return True
                    End If
                    ' No or Cancel lands here and discards all rows.
                    OleTrs.Rollback()
                    Return False
                Catch ex As Exception
                    OleTrs.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Finally
                End Try
            Catch ex As Exception
                ' The outer handler rolls back for any exception raised during the per-row work.
                OleTrs.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try

        Catch ex As Exception
            ' Failures before any transaction has begun, such as opening the connection or reading
            ' the two lookup values, end here with a message and no rollback.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
